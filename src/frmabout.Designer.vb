<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmabout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbtitle = New System.Windows.Forms.Label()
        Me.lbversion = New System.Windows.Forms.Label()
        Me.lbcopyright = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbtitle
        '
        Me.lbtitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbtitle.Location = New System.Drawing.Point(12, 12)
        Me.lbtitle.Name = "lbtitle"
        Me.lbtitle.Size = New System.Drawing.Size(296, 22)
        Me.lbtitle.TabIndex = 0
        Me.lbtitle.Text = "N/A"
        '
        'lbversion
        '
        Me.lbversion.Location = New System.Drawing.Point(12, 40)
        Me.lbversion.Name = "lbversion"
        Me.lbversion.Size = New System.Drawing.Size(296, 16)
        Me.lbversion.TabIndex = 1
        Me.lbversion.Text = "N/A"
        '
        'lbcopyright
        '
        Me.lbcopyright.Location = New System.Drawing.Point(12, 62)
        Me.lbcopyright.Name = "lbcopyright"
        Me.lbcopyright.Size = New System.Drawing.Size(296, 16)
        Me.lbcopyright.TabIndex = 2
        Me.lbcopyright.Text = "N/A"
        '
        'frmabout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 90)
        Me.Controls.Add(Me.lbcopyright)
        Me.Controls.Add(Me.lbversion)
        Me.Controls.Add(Me.lbtitle)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmabout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbtitle As System.Windows.Forms.Label
    Friend WithEvents lbversion As System.Windows.Forms.Label
    Friend WithEvents lbcopyright As System.Windows.Forms.Label

End Class
