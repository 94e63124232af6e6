<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustInfo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cbxname = New System.Windows.Forms.ComboBox
        Me.DataGrid1 = New SessionsGrid
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblhourslow = New System.Windows.Forms.Label
        Me.lblhourshigh = New System.Windows.Forms.Label
        Me.lblhoursall = New System.Windows.Forms.Label
        Me.lblamountbefore = New System.Windows.Forms.Label
        Me.lblamountafter = New System.Windows.Forms.Label
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbxname
        '
        Me.cbxname.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxname.Location = New System.Drawing.Point(20, 20)
        Me.cbxname.Name = "cbxname"
        Me.cbxname.Size = New System.Drawing.Size(200, 21)
        Me.cbxname.TabIndex = 0
        '
        'DataGrid1
        '
        Me.DataGrid1.CaptionText = "Sessions"
        Me.DataGrid1.Location = New System.Drawing.Point(20, 55)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.RowHeadersVisible = False
        Me.DataGrid1.Size = New System.Drawing.Size(680, 200)
        Me.DataGrid1.TabIndex = 1
        '
        'Label1 .. Label5 and the totals beside them
        '
        Me.Label1.Location = New System.Drawing.Point(20, 270)
        Me.Label1.Text = "Hours (low rate)"
        Me.Label2.Location = New System.Drawing.Point(20, 295)
        Me.Label2.Text = "Hours (high rate)"
        Me.Label3.Location = New System.Drawing.Point(20, 320)
        Me.Label3.Text = "Hours (all)"
        Me.Label4.Location = New System.Drawing.Point(360, 270)
        Me.Label4.Size = New System.Drawing.Size(150, 23)
        Me.Label4.Text = "Amount before promo"
        Me.Label5.Location = New System.Drawing.Point(360, 295)
        Me.Label5.Size = New System.Drawing.Size(150, 23)
        Me.Label5.Text = "Amount after promo"
        Me.lblhourslow.Location = New System.Drawing.Point(130, 270)
        Me.lblhourslow.Name = "lblhourslow"
        Me.lblhourshigh.Location = New System.Drawing.Point(130, 295)
        Me.lblhourshigh.Name = "lblhourshigh"
        Me.lblhoursall.Location = New System.Drawing.Point(130, 320)
        Me.lblhoursall.Name = "lblhoursall"
        Me.lblamountbefore.Location = New System.Drawing.Point(520, 270)
        Me.lblamountbefore.Name = "lblamountbefore"
        Me.lblamountafter.Location = New System.Drawing.Point(520, 295)
        Me.lblamountafter.Name = "lblamountafter"
        '
        'FormCustInfo
        '
        Me.ClientSize = New System.Drawing.Size(720, 350)
        Me.Controls.Add(Me.cbxname)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblhourslow)
        Me.Controls.Add(Me.lblhourshigh)
        Me.Controls.Add(Me.lblhoursall)
        Me.Controls.Add(Me.lblamountbefore)
        Me.Controls.Add(Me.lblamountafter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCustInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Information"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbxname As System.Windows.Forms.ComboBox
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblhourslow As System.Windows.Forms.Label
    Friend WithEvents lblhourshigh As System.Windows.Forms.Label
    Friend WithEvents lblhoursall As System.Windows.Forms.Label
    Friend WithEvents lblamountbefore As System.Windows.Forms.Label
    Friend WithEvents lblamountafter As System.Windows.Forms.Label

End Class
