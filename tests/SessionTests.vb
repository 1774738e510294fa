Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading

''' <summary>
''' Covers a sampling session from start to end: stopping, saving and reloading a report of
''' snapshots, refusing a foreign report, the slider, copying a label, and closing. Form1's private
''' members and methods are reached through FormHost.Member and CallPrivate.
''' </summary>
Public Class SessionTests
    Inherits WindowTest

    ''' <summary>
    ''' Opens a session, lets it take a few snapshots, presses Stop and lets the last pass settle.
    ''' </summary>
    Private Function StoppedSession() As Form1
        Dim form As Form1 = OpenForm1(Batteries(80, "OK"))
        WaitFor(Function() Snapshots(form).Count >= 4, "a few snapshots")
        OnUi(Sub() form.bstop.PerformClick())
        ' The pause lets any sampling pass already under way finish, so the snapshot list stays
        ' fixed once this returns.
        Thread.Sleep(1500)
        Return form
    End Function

    <Fact>
    Public Sub Stop_EndsSamplingAndOffersSaving()
        Dim form As Form1 = OpenForm1(Batteries(80, "OK"))
        WaitFor(Function() Snapshots(form).Count >= 2, "sampling")

        Dim shown As String() = OnUi(Function()
                                         ' The click and the reads share one UI call, so the
                                         ' labels are captured right after Stop, before any other
                                         ' UI work runs.
                                         form.bstop.PerformClick()
                                         Return New String() {form.Text, form.bstop.Text, form.bsave.Enabled, form.lbstatus.Text,
                                                              form.lbvolt.Text, form.Label29.Text, form.toolpower.Text}
                                     End Function)
        ' After a settling pause the count is taken, then compared again 2.5 seconds later, so no
        ' snapshot may be added after Stop.
        Thread.Sleep(1500)
        Dim snapshotsAfterStop As Integer = OnUi(Function() Snapshots(form).Count)
        Thread.Sleep(2500)

        Assert.Equal(New String() {"uBattery - STOPPED", "Restart", "True", "N/A", "N/A", "N/A", "N/A"}, shown)
        Assert.Equal(snapshotsAfterStop, OnUi(Function() Snapshots(form).Count))
    End Sub

    <Fact>
    Public Sub Report_SavedFromASession_LoadsBackAndReplays()
        Dim form As Form1 = StoppedSession()
        Dim report As String = Path.GetTempFileName()
        Dim saved As Integer = OnUi(Function() Snapshots(form).Count)

        ' The report goes through the form's own save and load routines, bypassing its file
        ' dialogs.
        CallPrivate(form, "SaveBitmapList", report)
        CallPrivate(form, "LoadBitmapList", report)

        Dim loaded As List(Of Bitmap) = OnUi(Function() Snapshots(form))
        Assert.Equal(saved, loaded.Count)
        ' Loading starts a replay that reaches the second and then the third loaded bitmap,
        ' compared by reference. Load stays disabled while the replay runs.
        WaitFor(Function() form.PictureBox1.Image Is loaded(1), "the replay of the second snapshot")
        WaitFor(Function() form.PictureBox1.Image Is loaded(2), "the replay of the third snapshot")
        Assert.False(OnUi(Function() form.bload.Enabled))

        Dim smaller As String = Path.GetTempFileName()
        Using stream As FileStream = File.Create(smaller)
            Call New BinaryFormatter().Serialize(stream, New List(Of Bitmap) From {New Bitmap(2, 2), New Bitmap(2, 2)})
        End Using
        ' A two-bitmap report loaded in the middle of the longer replay must replay from its own
        ' start, so the replay position must not carry over beyond the shorter list.
        CallPrivate(form, "LoadBitmapList", smaller)
        Dim replayed As List(Of Bitmap) = OnUi(Function() Snapshots(form))
        WaitFor(Function() form.PictureBox1.Image Is replayed(1), "the replay of a smaller report from its start")
    End Sub

    <Fact>
    Public Sub Report_OfAnotherType_IsRefused()
        Dim report As String = Path.GetTempFileName()
        Using stream As FileStream = File.Create(report)
            Call New BinaryFormatter().Serialize(stream, New List(Of String) From {"not a bitmap"})
        End Using
        ' The form's nested binder is used directly. Deserializing a List(Of String) through it
        ' must throw, with a message that names the refused type.
        Dim binderType As Type = GetType(Form1).GetNestedType("BitmapListBinder", BindingFlags.NonPublic)
        Dim formatter As New BinaryFormatter() With {.Binder = CType(Activator.CreateInstance(binderType), SerializationBinder)}

        Using stream As FileStream = File.OpenRead(report)
            Dim refused As SerializationException = Assert.Throws(Of SerializationException)(Function() formatter.Deserialize(stream))
            Assert.StartsWith("Unexpected type in report file: System.Collections.Generic.List`1[[System.String", refused.Message)
        End Using
    End Sub

    <Fact>
    Public Sub Slider_ShowsTheSnapshotAtItsPosition_NeverTheFirst()
        Dim form As Form1 = StoppedSession()
        Dim shown As Boolean() = OnUi(Function()
                                          ' Setting Value does not raise Scroll, so OnScroll is
                                          ' called to run the form's handler.
                                          form.TrackBar1.Value = 2
                                          CallPrivate(form.TrackBar1, "OnScroll", EventArgs.Empty)
                                          Dim atTwo As Boolean = form.PictureBox1.Image Is Snapshots(form)(2)
                                          ' Position 0 is moved to 1 and shows snapshot 1, so the
                                          ' slider never displays the first snapshot.
                                          form.TrackBar1.Value = 0
                                          CallPrivate(form.TrackBar1, "OnScroll", EventArgs.Empty)
                                          Return New Boolean() {atTwo, form.TrackBar1.Value = 1, form.PictureBox1.Image Is Snapshots(form)(1)}
                                      End Function)

        Assert.Equal(New Boolean() {True, True, True}, shown)
    End Sub

    <Fact>
    Public Sub EstimatedUsage_Click_CopiesItsText()
        Dim form As Form1 = OpenForm1(Batteries(80, "OK"))
        WaitFor(Function() form.Label10.Text <> "N/A", "the run time")

        Dim copied As String = OnUi(Function()
                                        ' The click handler copies the label text to the
                                        ' clipboard, which is read back on the same STA UI thread
                                        ' that clipboard access needs.
                                        CallPrivate(form.Label10, "OnClick", EventArgs.Empty)
                                        Return Clipboard.GetText()
                                    End Function)

        Assert.Equal("1 hours 35 minutes", copied)
    End Sub

    <Fact>
    Public Sub Closing_EndsSampling()
        Dim form As Form1 = OpenForm1(Batteries(80, "OK"))
        WaitFor(Function() Snapshots(form).Count >= 2, "sampling")
        ' The sampling thread is fetched before closing, because the form is disposed afterwards.
        Dim sampler As Thread = DirectCast(Member(form, "batteryThread"), Thread)

        CloseForm(form)

        ' Closing must let the sampler end within five seconds and leave the form disposed.
        Assert.True(sampler.Join(5000))
        Assert.True(OnUi(Function() form.IsDisposed))
    End Sub
End Class
