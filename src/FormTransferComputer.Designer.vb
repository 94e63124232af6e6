<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTransferComputer
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbxsource = New System.Windows.Forms.ComboBox
        Me.cbxdestination = New System.Windows.Forms.ComboBox
        Me.btnok = New System.Windows.Forms.Button
        Me.btncancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "From Computer"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "To Computer"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbxsource
        '
        Me.cbxsource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxsource.Location = New System.Drawing.Point(130, 24)
        Me.cbxsource.Name = "cbxsource"
        Me.cbxsource.TabIndex = 0
        '
        'cbxdestination
        '
        Me.cbxdestination.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxdestination.Location = New System.Drawing.Point(130, 60)
        Me.cbxdestination.Name = "cbxdestination"
        Me.cbxdestination.TabIndex = 1
        '
        'btnok
        '
        Me.btnok.Location = New System.Drawing.Point(60, 100)
        Me.btnok.Name = "btnok"
        Me.btnok.TabIndex = 2
        Me.btnok.Text = "OK"
        '
        'btncancel
        '
        Me.btncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btncancel.Location = New System.Drawing.Point(150, 100)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.TabIndex = 3
        Me.btncancel.Text = "Cancel"
        '
        'FormTransferComputer
        '
        Me.AcceptButton = Me.btnok
        Me.CancelButton = Me.btncancel
        Me.ClientSize = New System.Drawing.Size(290, 145)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbxsource)
        Me.Controls.Add(Me.cbxdestination)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.btncancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTransferComputer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Timer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbxsource As System.Windows.Forms.ComboBox
    Friend WithEvents cbxdestination As System.Windows.Forms.ComboBox
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button

End Class
