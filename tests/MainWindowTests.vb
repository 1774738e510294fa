''' <summary>
''' Checks the main window as first shown and its Help menu. The menu opens the About box and a
''' documentation window built from the form's tooltips. Each test opens Form1 on two-battery data
''' and reads controls only on the UI thread.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTest

    <Fact>
    Public Sub Form1_ShowsItsPanelAndToolbar()
        Dim form As Form1 = OpenForm1(Batteries(80, "OK"))

        ' Booleans convert implicitly into the string array, so they compare as "True" and
        ' "False". Save starts disabled, since it is enabled only once a session is stopped.
        Dim shown As String() = OnUi(Function() New String() {
            form.Visible, form.lbstatus.Visible, form.PictureBox1.Visible, form.bstop.Text, form.bload.Enabled,
            form.bsave.Enabled, form.ToolStripSplitButton1.Text, form.ToolStripLabel2.Text})

        Assert.Equal(New String() {"True", "True", "True", "Stop", "True", "False", "Help",
                                   "© 2015 Example Labs. All rights reserved."}, shown)
    End Sub

    <Fact>
    Public Sub HelpAbout_ShowsTitleVersionAndCopyright()
        Dim form As Form1 = OpenForm1(Batteries(80, "OK"))

        Dim shown As String() = OnUi(Function()
                                         form.AboutToolStripMenuItem.PerformClick()
                                         ' The About box is read through its default instance in
                                         ' the same UI call as the click that opened it.
                                         Dim about As frmabout = Global.uBattery.My.Forms.frmabout
                                         Return New String() {about.Visible, about.lbtitle.Text, about.lbversion.Text, about.lbcopyright.Text}
                                     End Function)

        Assert.Equal(New String() {"True", "uBattery", "Version 1.0.0.0", "© 2015 Example Labs. All rights reserved."}, shown)
    End Sub

    <Fact>
    Public Sub HelpDocumentation_NamesEachFieldWithItsTooltip()
        Dim form As Form1 = OpenForm1(Batteries(80, "OK"))

        Dim text As String = OnUi(Function()
                                      form.DocumentationToolStripMenuItem.PerformClick()
                                      Return Global.uBattery.My.Forms.frmDocumentation.TextBox1.Text
                                  End Function).Replace(vbCr, "")
        ' Only controls placed directly on the form with a nonempty tooltip count. There must be
        ' 14, matching the rows frmDocumentation lists. Carriage returns are stripped from both
        ' texts so line endings don't affect matching.
        Dim tips As String() = OnUi(Function() form.Controls.Cast(Of Control)().
                                        Select(Function(field) form.ToolTip1.GetToolTip(field).Replace(vbCr, "")).
                                        Where(Function(tip) tip <> "").ToArray())

        Assert.Equal(14, tips.Length)
        Assert.All(tips, Sub(tip) Assert.Contains(tip, text))
        ' A caption and its tooltip sit on consecutive lines, as frmDocumentation appends them.
        Assert.Contains("Full Charge Capacity" & vbLf & "FullChargeCapacity refers", text)
    End Sub
End Class
