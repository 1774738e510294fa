''' <summary>
''' Checks Form1 against the WMI data that FormHost.Batteries writes: the battery list, the details
''' panel for the selected battery, and how the live display follows edits to the data file. Each
''' test opens the form's default instance through OpenForm1. Because the form samples WMI on its
''' own schedule, each test polls the UI thread with WaitFor, and WindowTest closes the windows
''' afterwards.
''' </summary>
Public Class BatteryTests
    Inherits WindowTest

    <Fact>
    Public Sub BatteryList_HoldsEachBattery_OrSaysNoneFound()
        ' Two Win32_Battery blocks in the data give two list entries, in file order.
        Dim form As Form1 = OpenForm1(Batteries(80, "OK"))
        Dim names As Object() = OnUi(Function() form.ComboBox1.Items.Cast(Of Object)().ToArray())
        CloseForm(form)
        Assert.Equal(New Object() {"Primary Battery", "Secondary Battery"}, names)

        ' CloseForm disposed the first window, so this opens a fresh default instance. An empty
        ' data file yields no instances, and the list then holds a single placeholder entry.
        form = OpenForm1("")
        names = OnUi(Function() form.ComboBox1.Items.Cast(Of Object)().ToArray())
        Assert.Equal(New Object() {"No Battery Found"}, names)
    End Sub

    <Fact>
    Public Sub DetailsPanel_ShowsTheSelectedBattery()
        Dim form As Form1 = OpenForm1(Batteries(64, "Degraded"))
        ' Details fill in after sampling, so the test waits until temperature, voltage and run
        ' time leave their N/A placeholders, then reads every label in one UI call.
        WaitFor(Function() form.Label15.Text <> "N/A" AndAlso form.lbvolt.Text.EndsWith(" V") AndAlso form.Label10.Text <> "N/A", "the details")

        Dim shown As String() = OnUi(Function() New String() {
            form.lbstatus.Text, form.lbvolt.Text, form.lbchemistry.Text, form.Label13.Text, form.Label5.Text,
            form.Label33.Text, form.Label35.Text, form.Label37.Text, form.Label1.Text, form.Label31.Text,
            form.Label29.Text, form.Label10.Text, form.Label15.Text, form.Label23.Text, form.Label17.Text})

        ' The capacities are divided by the 11.1 V design voltage: 57000/11.1 gives 5135.14 mAh
        ' and 50000/11.1 gives 4504.5 mAh. Full charge is taken from the Tag=1 block, not Tag=2. A
        ' temperature of 3032 tenths of a kelvin shows as 30.0 °C. The 95-minute run time shows as
        ' 1 hours 35 minutes.
        Assert.Equal(New String() {
            "64%", "11.100 V", "Lithium-ion", "57000 mWh (5135.14 mAh)", "ACME Cells",
            "W:5700 / L:2850", "SN-0001", "1234Primary-ACME", "15000 mW", "0 mW",
            "50000 mWh (4504.5 mAh)", "1 hours 35 minutes", "30.0 °C", "A/C Power", "Degraded"}, shown)
        ' The Degraded status is also flagged by the label's IndianRed background.
        Assert.Equal(Color.IndianRed, OnUi(Function() form.Label17.BackColor))

        ' On A/C power WMI reports an unknown run time as 71582788 minutes.
        EditWmiData(Batteries(64, "Degraded").Replace("EstimatedRunTime=95", "EstimatedRunTime=71582788"))
        ' The form rereads the edited file on a later sample, and the run time label falls back to
        ' N/A.
        WaitFor(Function() form.Label10.Text = "N/A", "an unknown run time")
    End Sub

    <Fact>
    Public Sub Monitoring_FollowsAChangeOfCharge()
        Dim form As Form1 = OpenForm1(Batteries(80, "OK"))
        ' The window title carries the charge in brackets once the first sample lands, and the
        ' snapshot count taken here is the baseline.
        WaitFor(Function() form.Text.Contains("[80%]"), "the first sample")
        Dim snapshotsBefore As Integer = OnUi(Function() Snapshots(form).Count)

        EditWmiData(Batteries(42, "OK"))

        ' The title, the status label and the progress bar must all reach the new charge, and the
        ' sampler must have added snapshots since the baseline.
        WaitFor(Function() form.Text.Contains("[42%]") AndAlso form.lbstatus.Text = "42%" AndAlso form.ProgressBar1.Value = 42, "the new charge")
        Assert.True(OnUi(Function() Snapshots(form).Count) > snapshotsBefore)

        EditWmiData(Batteries(41, "OK"))
        ' A one-point drop from 42 to 41 shows as -1% in the change label, while the replay timer
        ' stays off during live sampling.
        WaitFor(Function() form.lbup.Text.EndsWith(" -1%"), "the drawn change")
        Assert.False(OnUi(Function() form.Timer1.Enabled), "replay runs during the live session")
    End Sub
End Class
