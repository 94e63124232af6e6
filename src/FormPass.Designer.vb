<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPass
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblname = New System.Windows.Forms.Label
        Me.txtpassword = New System.Windows.Forms.TextBox
        Me.btnok = New System.Windows.Forms.Button
        Me.btncancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblname
        '
        Me.lblname.Location = New System.Drawing.Point(20, 24)
        Me.lblname.Name = "lblname"
        Me.lblname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpassword
        '
        Me.txtpassword.Location = New System.Drawing.Point(130, 24)
        Me.txtpassword.MaxLength = 8
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassword.TabIndex = 0
        '
        'btnok
        '
        Me.btnok.Location = New System.Drawing.Point(60, 64)
        Me.btnok.Name = "btnok"
        Me.btnok.TabIndex = 1
        Me.btnok.Text = "OK"
        '
        'btncancel
        '
        Me.btncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btncancel.Location = New System.Drawing.Point(150, 64)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.TabIndex = 2
        Me.btncancel.Text = "Cancel"
        '
        'FormPass
        '
        Me.AcceptButton = Me.btnok
        Me.CancelButton = Me.btncancel
        Me.ClientSize = New System.Drawing.Size(290, 110)
        Me.Controls.Add(Me.lblname)
        Me.Controls.Add(Me.txtpassword)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.btncancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPass"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Password"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblname As System.Windows.Forms.Label
    Friend WithEvents txtpassword As System.Windows.Forms.TextBox
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button

End Class
