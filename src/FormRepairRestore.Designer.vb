<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRepairRestore
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnrepair = New System.Windows.Forms.Button
        Me.btnrestore = New System.Windows.Forms.Button
        Me.btnclose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 48)
        Me.Label1.Text = "Repair compacts the databases. Restore puts back the last backup of the databases."
        '
        'btnrepair
        '
        Me.btnrepair.Location = New System.Drawing.Point(20, 70)
        Me.btnrepair.Name = "btnrepair"
        Me.btnrepair.TabIndex = 0
        Me.btnrepair.Text = "Repair"
        '
        'btnrestore
        '
        Me.btnrestore.Location = New System.Drawing.Point(130, 70)
        Me.btnrestore.Name = "btnrestore"
        Me.btnrestore.TabIndex = 1
        Me.btnrestore.Text = "Restore"
        '
        'btnclose
        '
        Me.btnclose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnclose.Location = New System.Drawing.Point(240, 70)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.TabIndex = 2
        Me.btnclose.Text = "Close"
        '
        'FormRepairRestore
        '
        Me.CancelButton = Me.btnclose
        Me.ClientSize = New System.Drawing.Size(340, 110)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnrepair)
        Me.Controls.Add(Me.btnrestore)
        Me.Controls.Add(Me.btnclose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRepairRestore"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Repair/Restore Database"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnrepair As System.Windows.Forms.Button
    Friend WithEvents btnrestore As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button

End Class
