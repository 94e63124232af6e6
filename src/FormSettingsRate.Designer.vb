<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSettingsRate
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtshopname = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtlow = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txthigh = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtsingle = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtminrental = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtgrace = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtpromo = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtsalesaccounting = New System.Windows.Forms.TextBox
        Me.chknointernet = New System.Windows.Forms.CheckBox
        Me.btnsave = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 20)
        Me.Label1.Text = "Shop Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtshopname
        '
        Me.txtshopname.Location = New System.Drawing.Point(270, 20)
        Me.txtshopname.Name = "txtshopname"
        Me.txtshopname.Size = New System.Drawing.Size(200, 20)
        Me.txtshopname.TabIndex = 0
        Me.txtshopname.MaxLength = 50
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 20)
        Me.Label2.Text = "Low Rate (per hour)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtlow
        '
        Me.txtlow.Location = New System.Drawing.Point(270, 52)
        Me.txtlow.Name = "txtlow"
        Me.txtlow.Size = New System.Drawing.Size(80, 20)
        Me.txtlow.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 20)
        Me.Label3.Text = "High Rate (per hour)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txthigh
        '
        Me.txthigh.Location = New System.Drawing.Point(270, 84)
        Me.txthigh.Name = "txthigh"
        Me.txthigh.Size = New System.Drawing.Size(80, 20)
        Me.txthigh.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 20)
        Me.Label4.Text = "Single Rate (per hour)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsingle
        '
        Me.txtsingle.Location = New System.Drawing.Point(270, 116)
        Me.txtsingle.Name = "txtsingle"
        Me.txtsingle.Size = New System.Drawing.Size(80, 20)
        Me.txtsingle.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(250, 20)
        Me.Label5.Text = "Minimum Rental"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtminrental
        '
        Me.txtminrental.Location = New System.Drawing.Point(270, 148)
        Me.txtminrental.Name = "txtminrental"
        Me.txtminrental.Size = New System.Drawing.Size(80, 20)
        Me.txtminrental.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(250, 20)
        Me.Label6.Text = "Grace Period (minutes)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtgrace
        '
        Me.txtgrace.Location = New System.Drawing.Point(270, 180)
        Me.txtgrace.Name = "txtgrace"
        Me.txtgrace.Size = New System.Drawing.Size(80, 20)
        Me.txtgrace.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 20)
        Me.Label7.Text = "Promo: paid hours per free hour (0 = none)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpromo
        '
        Me.txtpromo.Location = New System.Drawing.Point(270, 212)
        Me.txtpromo.Name = "txtpromo"
        Me.txtpromo.Size = New System.Drawing.Size(80, 20)
        Me.txtpromo.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 244)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(250, 20)
        Me.Label8.Text = "Sales day starts at hour (24 = midnight)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsalesaccounting
        '
        Me.txtsalesaccounting.Location = New System.Drawing.Point(270, 244)
        Me.txtsalesaccounting.Name = "txtsalesaccounting"
        Me.txtsalesaccounting.Size = New System.Drawing.Size(80, 20)
        Me.txtsalesaccounting.TabIndex = 7
        '
        'chknointernet
        '
        Me.chknointernet.Location = New System.Drawing.Point(270, 276)
        Me.chknointernet.Name = "chknointernet"
        Me.chknointernet.Size = New System.Drawing.Size(200, 20)
        Me.chknointernet.TabIndex = 8
        Me.chknointernet.Text = "No internet access"
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(200, 316)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.TabIndex = 9
        Me.btnsave.Text = "Save"
        '
        'FormSettingsRate
        '
        Me.AcceptButton = Me.btnsave
        Me.ClientSize = New System.Drawing.Size(490, 356)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtshopname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtlow)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txthigh)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtsingle)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtminrental)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtgrace)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtpromo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtsalesaccounting)
        Me.Controls.Add(Me.chknointernet)
        Me.Controls.Add(Me.btnsave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSettingsRate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rate Settings"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtshopname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtlow As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txthigh As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtsingle As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtminrental As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtgrace As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtpromo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtsalesaccounting As System.Windows.Forms.TextBox
    Friend WithEvents chknointernet As System.Windows.Forms.CheckBox
    Friend WithEvents btnsave As System.Windows.Forms.Button

End Class
