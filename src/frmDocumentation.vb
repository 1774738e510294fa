Public Class frmDocumentation
    ''' <summary>
    ''' Each field of the main panel is named by the caption beside it, and its help text is the
    ''' tooltip that Form1.tooltipcomp gives it.
    ''' </summary>
    Private Sub frmDocumentation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim main As Form1 = My.Forms.Form1
        Dim fields As Control(,) = {
            {main.Label3, main.ComboBox1}, {main.Label2, main.lbstatus}, {main.Label4, main.lbchemistry},
            {main.Label6, main.lbvolt}, {main.Label16, main.Label15}, {main.Label12, main.Label13},
            {main.Label19, main.Label10}, {main.Label18, main.Label23}, {main.Label22, main.Label17},
            {main.Label34, main.Label33}, {main.Label27, main.Label21}, {main.Label30, main.Label29},
            {main.Label20, main.Label1}, {main.Label32, main.Label31}
        }
        For i As Integer = 0 To fields.GetUpperBound(0)
            TextBox1.AppendText(fields(i, 0).Text & vbCrLf & main.ToolTip1.GetToolTip(fields(i, 1)) & vbCrLf & vbCrLf)
        Next
        TextBox1.Select(0, 0)
    End Sub
End Class
