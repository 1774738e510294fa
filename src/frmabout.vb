Public Class frmabout
    Private Sub frmabout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbtitle.Text = My.Application.Info.Title
        lbversion.Text = "Version " & My.Application.Info.Version.ToString()
        lbcopyright.Text = My.Application.Info.Copyright
    End Sub
End Class
