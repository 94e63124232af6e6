Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lblcompname = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbltimeall = New System.Windows.Forms.Label
        Me.lblindeleted = New System.Windows.Forms.Label
        Me.btnIn = New System.Windows.Forms.Button
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuFreeSession = New System.Windows.Forms.MenuItem
        Me.mnuchangerate = New System.Windows.Forms.MenuItem
        Me.mnucloseclientprogram = New System.Windows.Forms.MenuItem
        Me.mnudonotrunclient = New System.Windows.Forms.MenuItem
        Me.Lblwarning = New System.Windows.Forms.Label
        Me.btnOut = New System.Windows.Forms.Button
        Me.lblnotifyall = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl25 = New System.Windows.Forms.Label
        Me.Rbn20 = New System.Windows.Forms.RadioButton
        Me.Rbn25 = New System.Windows.Forms.RadioButton
        Me.lbl20 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbltransaction = New System.Windows.Forms.Label
        Me.lblrbn = New System.Windows.Forms.Label
        Me.lbltimecounts25 = New System.Windows.Forms.Label
        Me.lbltimecounts20 = New System.Windows.Forms.Label
        Me.lblpauserestores = New System.Windows.Forms.Label
        Me.lblbtnintemp = New System.Windows.Forms.Label
        Me.txtpassword = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.lblamountbig = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblname = New System.Windows.Forms.Label
        Me.lblpassword = New System.Windows.Forms.Label
        Me.lblnotify25 = New System.Windows.Forms.Label
        Me.lblnotify20 = New System.Windows.Forms.Label
        Me.lblamount25 = New System.Windows.Forms.Label
        Me.lblamount20 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblamountall = New System.Windows.Forms.Label
        Me.lblin1 = New System.Windows.Forms.Label
        Me.txtnotifyminutes25 = New System.Windows.Forms.TextBox
        Me.txtnotifyminutes20 = New System.Windows.Forms.TextBox
        Me.Timernotify20 = New System.Windows.Forms.Timer(Me.components)
        Me.Timernotify25 = New System.Windows.Forms.Timer(Me.components)
        Me.btnNew = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Timerpausedcountall = New System.Windows.Forms.Timer(Me.components)
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.Timerpromo = New System.Windows.Forms.Timer(Me.components)
        Me.Label19 = New System.Windows.Forms.Label
        Me.DataGrid1 = New SessionsGrid
        Me.lblamountview = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblPresentHoursAccumulatedAmount = New System.Windows.Forms.Label
        Me.lblPresentUsageAmount = New System.Windows.Forms.Label
        Me.lblPastHoursAccumulatedAmount = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblPreviousDiscountAmount = New System.Windows.Forms.Label
        Me.TimerItems = New System.Windows.Forms.Timer(Me.components)
        Me.Label48 = New System.Windows.Forms.Label
        Me.lblPromoDiscountAmount = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbltp = New System.Windows.Forms.Label
        Me.lbltemp = New System.Windows.Forms.Label
        Me.lblMiscSalesAmount = New System.Windows.Forms.Label
        Me.btnMiscSales = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblcheckduplicatelogin = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblcompnametemp = New System.Windows.Forms.Label
        Me.lblmiscsalesamounttemp = New System.Windows.Forms.Label
        Me.TimerReconnect = New System.Windows.Forms.Timer(Me.components)
        Me.Timerdelaybtnout = New System.Windows.Forms.Timer(Me.components)
        Me.lbltransactiontype = New System.Windows.Forms.Label
        Me.lblPromoDiscountAmounttoclient = New System.Windows.Forms.Label
        Me.lblemplogin = New System.Windows.Forms.Label
        Me.lblnetcount = New System.Windows.Forms.Label
        Me.Timeroktooutnopromo = New System.Windows.Forms.Timer(Me.components)
        Me.Timeroktooutpromo = New System.Windows.Forms.Timer(Me.components)
        Me.Timeroktoresume20 = New System.Windows.Forms.Timer(Me.components)
        Me.Timeroktoresume25 = New System.Windows.Forms.Timer(Me.components)
        Me.Timerdelaybtnin = New System.Windows.Forms.Timer(Me.components)
        Me.Timerkeepconnectionalive = New System.Windows.Forms.Timer(Me.components)
        Me.lblpbt = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'lblcompname
        '
        Me.lblcompname.BackColor = System.Drawing.SystemColors.Control
        Me.lblcompname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblcompname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcompname.ForeColor = System.Drawing.Color.Black
        Me.lblcompname.Location = New System.Drawing.Point(244, 21)
        Me.lblcompname.Name = "lblcompname"
        Me.lblcompname.Size = New System.Drawing.Size(149, 35)
        Me.lblcompname.TabIndex = 1000
        Me.lblcompname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(49, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 1000
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(49, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 1000
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(137, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 23)
        Me.Label5.TabIndex = 1000
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(137, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 23)
        Me.Label6.TabIndex = 1000
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltimeall
        '
        Me.lbltimeall.BackColor = System.Drawing.SystemColors.Control
        Me.lbltimeall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltimeall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltimeall.ForeColor = System.Drawing.Color.Black
        Me.lbltimeall.Location = New System.Drawing.Point(137, 153)
        Me.lbltimeall.Name = "lbltimeall"
        Me.lbltimeall.Size = New System.Drawing.Size(99, 23)
        Me.lbltimeall.TabIndex = 1000
        Me.lbltimeall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblindeleted
        '
        Me.lblindeleted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblindeleted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblindeleted.ForeColor = System.Drawing.Color.Black
        Me.lblindeleted.Location = New System.Drawing.Point(647, 332)
        Me.lblindeleted.Name = "lblindeleted"
        Me.lblindeleted.Size = New System.Drawing.Size(80, 23)
        Me.lblindeleted.TabIndex = 106
        Me.lblindeleted.Text = "lblin1"
        Me.lblindeleted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnIn
        '
        Me.btnIn.BackColor = System.Drawing.SystemColors.Control
        Me.btnIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIn.ForeColor = System.Drawing.Color.Black
        Me.btnIn.Location = New System.Drawing.Point(49, 21)
        Me.btnIn.Name = "btnIn"
        Me.btnIn.Size = New System.Drawing.Size(80, 35)
        Me.btnIn.TabIndex = 0
        Me.btnIn.TabStop = False
        Me.btnIn.Text = "In"
        Me.ToolTip1.SetToolTip(Me.btnIn, "click to start timer")
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFreeSession, Me.mnuchangerate, Me.mnucloseclientprogram, Me.mnudonotrunclient})
        '
        'mnuFreeSession
        '
        Me.mnuFreeSession.Index = 0
        Me.mnuFreeSession.Text = "&Free Session"
        '
        'mnuchangerate
        '
        Me.mnuchangerate.Enabled = False
        Me.mnuchangerate.Index = 1
        Me.mnuchangerate.Text = "&Change Rate"
        '
        'mnucloseclientprogram
        '
        Me.mnucloseclientprogram.Index = 2
        Me.mnucloseclientprogram.Text = "Close Client &Program"
        '
        'mnudonotrunclient
        '
        Me.mnudonotrunclient.Index = 3
        Me.mnudonotrunclient.Text = "Do Not Run at Startup"
        '
        'Lblwarning
        '
        Me.Lblwarning.BackColor = System.Drawing.SystemColors.Control
        Me.Lblwarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lblwarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblwarning.ForeColor = System.Drawing.Color.Black
        Me.Lblwarning.Location = New System.Drawing.Point(351, 212)
        Me.Lblwarning.Name = "Lblwarning"
        Me.Lblwarning.Size = New System.Drawing.Size(209, 23)
        Me.Lblwarning.TabIndex = 1500
        Me.Lblwarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOut
        '
        Me.btnOut.BackColor = System.Drawing.SystemColors.Control
        Me.btnOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOut.Enabled = False
        Me.btnOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOut.ForeColor = System.Drawing.Color.Black
        Me.btnOut.Location = New System.Drawing.Point(22, 200)
        Me.btnOut.Name = "btnOut"
        Me.btnOut.Size = New System.Drawing.Size(80, 23)
        Me.btnOut.TabIndex = 3
        Me.btnOut.TabStop = False
        Me.btnOut.Text = "Out"
        Me.ToolTip1.SetToolTip(Me.btnOut, "click to log out customer")
        '
        'lblnotifyall
        '
        Me.lblnotifyall.BackColor = System.Drawing.SystemColors.Control
        Me.lblnotifyall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnotifyall.Enabled = False
        Me.lblnotifyall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnotifyall.ForeColor = System.Drawing.Color.Black
        Me.lblnotifyall.Location = New System.Drawing.Point(244, 153)
        Me.lblnotifyall.Name = "lblnotifyall"
        Me.lblnotifyall.Size = New System.Drawing.Size(99, 23)
        Me.lblnotifyall.TabIndex = 1000
        Me.lblnotifyall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblnotifyall.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.lbl25)
        Me.GroupBox1.Controls.Add(Me.Rbn20)
        Me.GroupBox1.Controls.Add(Me.Rbn25)
        Me.GroupBox1.Controls.Add(Me.lbl20)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(136, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(100, 40)
        Me.GroupBox1.TabIndex = 1000
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rate"
        '
        'lbl25
        '
        Me.lbl25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl25.Location = New System.Drawing.Point(49, 16)
        Me.lbl25.Name = "lbl25"
        Me.lbl25.Size = New System.Drawing.Size(26, 13)
        Me.lbl25.TabIndex = 3
        Me.lbl25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl25, "click one to choose rate")
        '
        'Rbn20
        '
        Me.Rbn20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rbn20.Location = New System.Drawing.Point(32, 18)
        Me.Rbn20.Name = "Rbn20"
        Me.Rbn20.Size = New System.Drawing.Size(13, 14)
        Me.Rbn20.TabIndex = 1000
        Me.ToolTip1.SetToolTip(Me.Rbn20, "click one to choose rate")
        '
        'Rbn25
        '
        Me.Rbn25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rbn25.Location = New System.Drawing.Point(79, 18)
        Me.Rbn25.Name = "Rbn25"
        Me.Rbn25.Size = New System.Drawing.Size(13, 14)
        Me.Rbn25.TabIndex = 1000
        Me.ToolTip1.SetToolTip(Me.Rbn25, "click one to choose rate")
        '
        'lbl20
        '
        Me.lbl20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl20.Location = New System.Drawing.Point(4, 16)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(28, 13)
        Me.lbl20.TabIndex = 2
        Me.lbl20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl20, "click one to choose rate")
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(6, 13)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(91, 21)
        Me.Label50.TabIndex = 1754
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(39, 203)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 14)
        Me.Label3.TabIndex = 1000
        Me.Label3.Text = "All"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltransaction
        '
        Me.lbltransaction.BackColor = System.Drawing.SystemColors.Control
        Me.lbltransaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltransaction.Location = New System.Drawing.Point(386, 27)
        Me.lbltransaction.Name = "lbltransaction"
        Me.lbltransaction.Size = New System.Drawing.Size(135, 15)
        Me.lbltransaction.TabIndex = 364
        Me.lbltransaction.Tag = "none"
        Me.lbltransaction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblrbn
        '
        Me.lblrbn.Location = New System.Drawing.Point(653, 311)
        Me.lblrbn.Name = "lblrbn"
        Me.lblrbn.TabIndex = 376
        Me.lblrbn.Text = "dont delete"
        '
        'lbltimecounts25
        '
        Me.lbltimecounts25.Location = New System.Drawing.Point(752, 326)
        Me.lbltimecounts25.Name = "lbltimecounts25"
        Me.lbltimecounts25.TabIndex = 379
        Me.lbltimecounts25.Text = "dont delete"
        '
        'lbltimecounts20
        '
        Me.lbltimecounts20.Location = New System.Drawing.Point(852, 295)
        Me.lbltimecounts20.Name = "lbltimecounts20"
        Me.lbltimecounts20.TabIndex = 378
        Me.lbltimecounts20.Text = "dont delete"
        '
        'lblpauserestores
        '
        Me.lblpauserestores.Location = New System.Drawing.Point(743, 374)
        Me.lblpauserestores.Name = "lblpauserestores"
        Me.lblpauserestores.TabIndex = 381
        Me.lblpauserestores.Text = "dont delete"
        '
        'lblbtnintemp
        '
        Me.lblbtnintemp.Location = New System.Drawing.Point(748, 348)
        Me.lblbtnintemp.Name = "lblbtnintemp"
        Me.lblbtnintemp.TabIndex = 384
        Me.lblbtnintemp.Text = "dont delete"
        '
        'txtpassword
        '
        Me.txtpassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpassword.Location = New System.Drawing.Point(139, 297)
        Me.txtpassword.MaxLength = 8
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassword.Size = New System.Drawing.Size(147, 22)
        Me.txtpassword.TabIndex = 5
        Me.txtpassword.Text = ""
        Me.txtpassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(38, 203)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(48, 14)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "click to cancel transaction")
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubmit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(224, 342)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(62, 23)
        Me.btnSubmit.TabIndex = 6
        Me.btnSubmit.Tag = "untagged"
        Me.btnSubmit.Text = "Submit"
        Me.ToolTip1.SetToolTip(Me.btnSubmit, "click to submit name")
        '
        'ComboBox1
        '
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.Items.AddRange(New Object() {"unregistered"})
        Me.ComboBox1.Location = New System.Drawing.Point(139, 267)
        Me.ComboBox1.MaxLength = 15
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(147, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'lblamountbig
        '
        Me.lblamountbig.BackColor = System.Drawing.Color.Black
        Me.lblamountbig.Font = New System.Drawing.Font("Microsoft Sans Serif", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblamountbig.ForeColor = System.Drawing.Color.Red
        Me.lblamountbig.Location = New System.Drawing.Point(592, 35)
        Me.lblamountbig.Name = "lblamountbig"
        Me.lblamountbig.Size = New System.Drawing.Size(372, 188)
        Me.lblamountbig.TabIndex = 1000
        Me.lblamountbig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(837, 405)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 23)
        Me.Label8.TabIndex = 1000
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(840, 374)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 23)
        Me.Label7.TabIndex = 1000
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Enabled = False
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(793, 373)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 23)
        Me.Label10.TabIndex = 1000
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(789, 404)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 23)
        Me.Label11.TabIndex = 1000
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblname
        '
        Me.lblname.BackColor = System.Drawing.SystemColors.Control
        Me.lblname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblname.ForeColor = System.Drawing.Color.Black
        Me.lblname.Location = New System.Drawing.Point(48, 267)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(81, 23)
        Me.lblname.TabIndex = 1000
        Me.lblname.Text = "Name"
        Me.lblname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblpassword
        '
        Me.lblpassword.BackColor = System.Drawing.SystemColors.Control
        Me.lblpassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblpassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpassword.ForeColor = System.Drawing.Color.Black
        Me.lblpassword.Location = New System.Drawing.Point(48, 297)
        Me.lblpassword.Name = "lblpassword"
        Me.lblpassword.Size = New System.Drawing.Size(81, 23)
        Me.lblpassword.TabIndex = 1000
        Me.lblpassword.Text = "Password"
        Me.lblpassword.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblnotify25
        '
        Me.lblnotify25.BackColor = System.Drawing.SystemColors.Control
        Me.lblnotify25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnotify25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnotify25.Location = New System.Drawing.Point(244, 123)
        Me.lblnotify25.Name = "lblnotify25"
        Me.lblnotify25.Size = New System.Drawing.Size(99, 23)
        Me.lblnotify25.TabIndex = 1000
        Me.lblnotify25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblnotify20
        '
        Me.lblnotify20.BackColor = System.Drawing.SystemColors.Control
        Me.lblnotify20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnotify20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnotify20.Location = New System.Drawing.Point(244, 93)
        Me.lblnotify20.Name = "lblnotify20"
        Me.lblnotify20.Size = New System.Drawing.Size(99, 23)
        Me.lblnotify20.TabIndex = 1000
        Me.lblnotify20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblamount25
        '
        Me.lblamount25.BackColor = System.Drawing.SystemColors.Control
        Me.lblamount25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblamount25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblamount25.Location = New System.Drawing.Point(460, 122)
        Me.lblamount25.Name = "lblamount25"
        Me.lblamount25.Size = New System.Drawing.Size(99, 23)
        Me.lblamount25.TabIndex = 1000
        Me.lblamount25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblamount20
        '
        Me.lblamount20.BackColor = System.Drawing.SystemColors.Control
        Me.lblamount20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblamount20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblamount20.Location = New System.Drawing.Point(460, 93)
        Me.lblamount20.Name = "lblamount20"
        Me.lblamount20.Size = New System.Drawing.Size(99, 23)
        Me.lblamount20.TabIndex = 1000
        Me.lblamount20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(460, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(99, 23)
        Me.Label20.TabIndex = 516
        Me.Label20.Text = "Amount"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(351, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(99, 23)
        Me.Label21.TabIndex = 1000
        Me.Label21.Text = "Max Total Minutes"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(244, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 23)
        Me.Label22.TabIndex = 1000
        Me.Label22.Text = "Time Left"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(137, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(99, 23)
        Me.Label23.TabIndex = 1000
        Me.Label23.Text = "Usage"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblamountall
        '
        Me.lblamountall.BackColor = System.Drawing.SystemColors.Control
        Me.lblamountall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblamountall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblamountall.ForeColor = System.Drawing.Color.Black
        Me.lblamountall.Location = New System.Drawing.Point(462, 212)
        Me.lblamountall.Name = "lblamountall"
        Me.lblamountall.Size = New System.Drawing.Size(99, 23)
        Me.lblamountall.TabIndex = 1000
        Me.lblamountall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblin1
        '
        Me.lblin1.BackColor = System.Drawing.SystemColors.Control
        Me.lblin1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblin1.ForeColor = System.Drawing.Color.Black
        Me.lblin1.Location = New System.Drawing.Point(49, 62)
        Me.lblin1.Name = "lblin1"
        Me.lblin1.Size = New System.Drawing.Size(80, 28)
        Me.lblin1.TabIndex = 517
        Me.lblin1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtnotifyminutes25
        '
        Me.txtnotifyminutes25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnotifyminutes25.Enabled = False
        Me.txtnotifyminutes25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnotifyminutes25.Location = New System.Drawing.Point(351, 124)
        Me.txtnotifyminutes25.Name = "txtnotifyminutes25"
        Me.txtnotifyminutes25.Size = New System.Drawing.Size(99, 20)
        Me.txtnotifyminutes25.TabIndex = 1000
        Me.txtnotifyminutes25.TabStop = False
        Me.txtnotifyminutes25.Text = ""
        Me.txtnotifyminutes25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtnotifyminutes25, "enter number of minutes")
        '
        'txtnotifyminutes20
        '
        Me.txtnotifyminutes20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnotifyminutes20.Enabled = False
        Me.txtnotifyminutes20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnotifyminutes20.Location = New System.Drawing.Point(351, 94)
        Me.txtnotifyminutes20.Name = "txtnotifyminutes20"
        Me.txtnotifyminutes20.Size = New System.Drawing.Size(99, 20)
        Me.txtnotifyminutes20.TabIndex = 1000
        Me.txtnotifyminutes20.TabStop = False
        Me.txtnotifyminutes20.Text = ""
        Me.txtnotifyminutes20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtnotifyminutes20, "enter number of minutes")
        '
        'Timernotify20
        '
        Me.Timernotify20.Interval = 1000
        '
        'Timernotify25
        '
        Me.Timernotify25.Interval = 1000
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(48, 342)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(81, 23)
        Me.btnNew.TabIndex = 1000
        Me.btnNew.TabStop = False
        Me.btnNew.Text = "New"
        Me.ToolTip1.SetToolTip(Me.btnNew, "click to add new name")
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Enabled = False
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(22, 125)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 29)
        Me.Label12.TabIndex = 1004
        Me.Label12.Text = "Past Hours Accumulated"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Enabled = False
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(186, 125)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 29)
        Me.Label13.TabIndex = 1005
        Me.Label13.Text = "Present Hrs Accumulated"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Enabled = False
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(104, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 29)
        Me.Label14.TabIndex = 1008
        Me.Label14.Text = "Present Usage"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(905, 375)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 23)
        Me.Label17.TabIndex = 1007
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(905, 406)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 23)
        Me.Label18.TabIndex = 1006
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(27, 150)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 17)
        Me.Label15.TabIndex = 1009
        Me.Label15.Text = "Time Paused"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(26, 170)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 17)
        Me.Label24.TabIndex = 1010
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timerpausedcountall
        '
        Me.Timerpausedcountall.Interval = 1000
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(139, 342)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(77, 23)
        Me.btnRefresh.TabIndex = 1000
        Me.btnRefresh.TabStop = False
        Me.btnRefresh.Text = "Load Names"
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "click to load names from database")
        '
        'Timerpromo
        '
        Me.Timerpromo.Interval = 1000
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(644, 203)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(273, 18)
        Me.Label19.TabIndex = 1503
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGrid1.CaptionBackColor = System.Drawing.Color.CornflowerBlue
        Me.DataGrid1.CaptionForeColor = System.Drawing.Color.White
        Me.DataGrid1.CaptionText = "Previous   Log i n"
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(302, 267)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.RowHeadersVisible = False
        Me.DataGrid1.Size = New System.Drawing.Size(679, 175)
        Me.DataGrid1.TabIndex = 1500
        Me.DataGrid1.TabStop = False
        '
        'lblamountview
        '
        Me.lblamountview.BackColor = System.Drawing.SystemColors.Control
        Me.lblamountview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblamountview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblamountview.ForeColor = System.Drawing.Color.Black
        Me.lblamountview.Location = New System.Drawing.Point(635, 388)
        Me.lblamountview.Name = "lblamountview"
        Me.lblamountview.Size = New System.Drawing.Size(99, 23)
        Me.lblamountview.TabIndex = 1703
        Me.lblamountview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(386, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 14)
        Me.Label16.TabIndex = 1704
        Me.Label16.Text = "Transaction No.(TNUM)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPresentHoursAccumulatedAmount
        '
        Me.lblPresentHoursAccumulatedAmount.BackColor = System.Drawing.SystemColors.Control
        Me.lblPresentHoursAccumulatedAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPresentHoursAccumulatedAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPresentHoursAccumulatedAmount.Location = New System.Drawing.Point(212, 419)
        Me.lblPresentHoursAccumulatedAmount.Name = "lblPresentHoursAccumulatedAmount"
        Me.lblPresentHoursAccumulatedAmount.Size = New System.Drawing.Size(73, 23)
        Me.lblPresentHoursAccumulatedAmount.TabIndex = 1742
        Me.lblPresentHoursAccumulatedAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPresentUsageAmount
        '
        Me.lblPresentUsageAmount.BackColor = System.Drawing.SystemColors.Control
        Me.lblPresentUsageAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPresentUsageAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPresentUsageAmount.Location = New System.Drawing.Point(130, 419)
        Me.lblPresentUsageAmount.Name = "lblPresentUsageAmount"
        Me.lblPresentUsageAmount.Size = New System.Drawing.Size(73, 23)
        Me.lblPresentUsageAmount.TabIndex = 1743
        Me.lblPresentUsageAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPastHoursAccumulatedAmount
        '
        Me.lblPastHoursAccumulatedAmount.BackColor = System.Drawing.SystemColors.Control
        Me.lblPastHoursAccumulatedAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPastHoursAccumulatedAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPastHoursAccumulatedAmount.Location = New System.Drawing.Point(48, 419)
        Me.lblPastHoursAccumulatedAmount.Name = "lblPastHoursAccumulatedAmount"
        Me.lblPastHoursAccumulatedAmount.Size = New System.Drawing.Size(73, 23)
        Me.lblPastHoursAccumulatedAmount.TabIndex = 1744
        Me.lblPastHoursAccumulatedAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(840, 316)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 1745
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(841, 343)
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 1746
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Enabled = False
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(65, 425)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(42, 15)
        Me.Label45.TabIndex = 1747
        Me.Label45.Text = "Previous Discount"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPreviousDiscountAmount
        '
        Me.lblPreviousDiscountAmount.BackColor = System.Drawing.SystemColors.Control
        Me.lblPreviousDiscountAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPreviousDiscountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreviousDiscountAmount.Location = New System.Drawing.Point(61, 425)
        Me.lblPreviousDiscountAmount.Name = "lblPreviousDiscountAmount"
        Me.lblPreviousDiscountAmount.Size = New System.Drawing.Size(32, 10)
        Me.lblPreviousDiscountAmount.TabIndex = 1748
        Me.lblPreviousDiscountAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerItems
        '
        Me.TimerItems.Interval = 1000
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Location = New System.Drawing.Point(351, 183)
        Me.Label48.Name = "Label48"
        Me.Label48.TabIndex = 1752
        Me.Label48.Text = "Promo Discount"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPromoDiscountAmount
        '
        Me.lblPromoDiscountAmount.BackColor = System.Drawing.SystemColors.Control
        Me.lblPromoDiscountAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPromoDiscountAmount.Location = New System.Drawing.Point(460, 183)
        Me.lblPromoDiscountAmount.Name = "lblPromoDiscountAmount"
        Me.lblPromoDiscountAmount.TabIndex = 1753
        Me.lblPromoDiscountAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(575, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(404, 217)
        Me.Panel1.TabIndex = 1758
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lbltransaction)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.lbltp)
        Me.Panel2.Controls.Add(Me.btnOut)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(24, 9)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(972, 233)
        Me.Panel2.TabIndex = 1759
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(375, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(158, 35)
        Me.Label9.TabIndex = 1012
        '
        'lbltp
        '
        Me.lbltp.BackColor = System.Drawing.SystemColors.Control
        Me.lbltp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltp.ForeColor = System.Drawing.Color.Black
        Me.lbltp.Location = New System.Drawing.Point(22, 148)
        Me.lbltp.Name = "lbltp"
        Me.lbltp.Size = New System.Drawing.Size(80, 41)
        Me.lbltp.TabIndex = 1011
        Me.lbltp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltemp
        '
        Me.lbltemp.Location = New System.Drawing.Point(379, 341)
        Me.lbltemp.Name = "lbltemp"
        Me.lbltemp.TabIndex = 3045
        '
        'lblMiscSalesAmount
        '
        Me.lblMiscSalesAmount.BackColor = System.Drawing.SystemColors.Control
        Me.lblMiscSalesAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMiscSalesAmount.Location = New System.Drawing.Point(460, 153)
        Me.lblMiscSalesAmount.Name = "lblMiscSalesAmount"
        Me.lblMiscSalesAmount.TabIndex = 3000
        Me.lblMiscSalesAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMiscSales
        '
        Me.btnMiscSales.BackColor = System.Drawing.SystemColors.Control
        Me.btnMiscSales.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMiscSales.Enabled = False
        Me.btnMiscSales.Location = New System.Drawing.Point(351, 153)
        Me.btnMiscSales.Name = "btnMiscSales"
        Me.btnMiscSales.Size = New System.Drawing.Size(100, 23)
        Me.btnMiscSales.TabIndex = 1200
        Me.btnMiscSales.TabStop = False
        Me.btnMiscSales.Text = "Misc. Sales"
        Me.ToolTip1.SetToolTip(Me.btnMiscSales, "click to enter miscellaneous sales")
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Location = New System.Drawing.Point(24, 257)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(972, 191)
        Me.Panel3.TabIndex = 1760
        '
        'lblcheckduplicatelogin
        '
        Me.lblcheckduplicatelogin.Location = New System.Drawing.Point(673, 336)
        Me.lblcheckduplicatelogin.Name = "lblcheckduplicatelogin"
        Me.lblcheckduplicatelogin.TabIndex = 0
        Me.lblcheckduplicatelogin.Text = "dont delete"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(413, 360)
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 3021
        Me.Label51.Text = "Label51"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(397, 357)
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 3020
        Me.Label52.Text = "Label52"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(389, 355)
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 3019
        Me.Label53.Text = "Label53"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(396, 356)
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 3018
        Me.Label54.Text = "Label54"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(314, 358)
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 3025
        Me.Label55.Text = "Label55"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(320, 356)
        Me.Label56.Name = "Label56"
        Me.Label56.TabIndex = 3024
        Me.Label56.Text = "Label56"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(310, 356)
        Me.Label57.Name = "Label57"
        Me.Label57.TabIndex = 3023
        Me.Label57.Text = "Label57"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(310, 356)
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 3022
        Me.Label58.Text = "Label58"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(504, 362)
        Me.Label59.Name = "Label59"
        Me.Label59.TabIndex = 3029
        Me.Label59.Text = "Label59"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(500, 356)
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 3028
        Me.Label60.Text = "Label60"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(501, 355)
        Me.Label61.Name = "Label61"
        Me.Label61.TabIndex = 3027
        Me.Label61.Text = "Label61"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(497, 357)
        Me.Label62.Name = "Label62"
        Me.Label62.TabIndex = 3026
        Me.Label62.Text = "Label62"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(576, 354)
        Me.Label63.Name = "Label63"
        Me.Label63.TabIndex = 3033
        Me.Label63.Text = "Label63"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(583, 357)
        Me.Label64.Name = "Label64"
        Me.Label64.TabIndex = 3032
        Me.Label64.Text = "Label64"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(575, 351)
        Me.Label65.Name = "Label65"
        Me.Label65.TabIndex = 3031
        Me.Label65.Text = "Label65"
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(571, 348)
        Me.Label66.Name = "Label66"
        Me.Label66.TabIndex = 3030
        Me.Label66.Text = "Label66"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(669, 357)
        Me.Label67.Name = "Label67"
        Me.Label67.TabIndex = 3037
        Me.Label67.Text = "Label67"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(677, 361)
        Me.Label68.Name = "Label68"
        Me.Label68.TabIndex = 3036
        Me.Label68.Text = "Label68"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(671, 358)
        Me.Label69.Name = "Label69"
        Me.Label69.TabIndex = 3035
        Me.Label69.Text = "Label69"
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(668, 359)
        Me.Label70.Name = "Label70"
        Me.Label70.TabIndex = 3034
        Me.Label70.Text = "Label70"
        '
        'lblcompnametemp
        '
        Me.lblcompnametemp.BackColor = System.Drawing.SystemColors.Control
        Me.lblcompnametemp.Location = New System.Drawing.Point(436, 350)
        Me.lblcompnametemp.Name = "lblcompnametemp"
        Me.lblcompnametemp.TabIndex = 3038
        '
        'lblmiscsalesamounttemp
        '
        Me.lblmiscsalesamounttemp.BackColor = System.Drawing.SystemColors.Control
        Me.lblmiscsalesamounttemp.Location = New System.Drawing.Point(415, 352)
        Me.lblmiscsalesamounttemp.Name = "lblmiscsalesamounttemp"
        Me.lblmiscsalesamounttemp.TabIndex = 3039
        '
        'TimerReconnect
        '
        Me.TimerReconnect.Enabled = True
        Me.TimerReconnect.Interval = 50
        '
        'Timerdelaybtnout
        '
        Me.Timerdelaybtnout.Interval = 1000
        '
        'lbltransactiontype
        '
        Me.lbltransactiontype.BackColor = System.Drawing.SystemColors.Control
        Me.lbltransactiontype.Location = New System.Drawing.Point(329, 390)
        Me.lbltransactiontype.Name = "lbltransactiontype"
        Me.lbltransactiontype.TabIndex = 3041
        '
        'lblPromoDiscountAmounttoclient
        '
        Me.lblPromoDiscountAmounttoclient.BackColor = System.Drawing.SystemColors.Control
        Me.lblPromoDiscountAmounttoclient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPromoDiscountAmounttoclient.Location = New System.Drawing.Point(424, 349)
        Me.lblPromoDiscountAmounttoclient.Name = "lblPromoDiscountAmounttoclient"
        Me.lblPromoDiscountAmounttoclient.TabIndex = 3042
        Me.lblPromoDiscountAmounttoclient.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblemplogin
        '
        Me.lblemplogin.Location = New System.Drawing.Point(458, 355)
        Me.lblemplogin.Name = "lblemplogin"
        Me.lblemplogin.TabIndex = 0
        '
        'lblnetcount
        '
        Me.lblnetcount.BackColor = System.Drawing.Color.Black
        Me.lblnetcount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnetcount.ForeColor = System.Drawing.Color.SpringGreen
        Me.lblnetcount.Image = CType(resources.GetObject("lblnetcount.Image"), System.Drawing.Image)
        Me.lblnetcount.Location = New System.Drawing.Point(592, 35)
        Me.lblnetcount.Name = "lblnetcount"
        Me.lblnetcount.Size = New System.Drawing.Size(372, 20)
        Me.lblnetcount.TabIndex = 3043
        Me.lblnetcount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timerdelaybtnin
        '
        Me.Timerdelaybtnin.Interval = 1000
        '
        'Timerkeepconnectionalive
        '
        Me.Timerkeepconnectionalive.Interval = 10000
        '
        'lblpbt
        '
        Me.lblpbt.BackColor = System.Drawing.Color.RoyalBlue
        Me.lblpbt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpbt.ForeColor = System.Drawing.Color.White
        Me.lblpbt.Image = CType(resources.GetObject("lblpbt.Image"), System.Drawing.Image)
        Me.lblpbt.Location = New System.Drawing.Point(449, 449)
        Me.lblpbt.Name = "lblpbt"
        Me.lblpbt.Size = New System.Drawing.Size(118, 20)
        Me.lblpbt.TabIndex = 3046
        Me.lblpbt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.RoyalBlue
        Me.ClientSize = New System.Drawing.Size(1017, 470)
        Me.ContextMenu = Me.ContextMenu1
        Me.ControlBox = False
        Me.Controls.Add(Me.lblpbt)
        Me.Controls.Add(Me.lblPastHoursAccumulatedAmount)
        Me.Controls.Add(Me.lblnetcount)
        Me.Controls.Add(Me.btnMiscSales)
        Me.Controls.Add(Me.lblMiscSalesAmount)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblamountbig)
        Me.Controls.Add(Me.txtnotifyminutes20)
        Me.Controls.Add(Me.txtnotifyminutes25)
        Me.Controls.Add(Me.txtpassword)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.lblPromoDiscountAmount)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.lblPreviousDiscountAmount)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.lblPresentUsageAmount)
        Me.Controls.Add(Me.lblPresentHoursAccumulatedAmount)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.lblin1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblamount25)
        Me.Controls.Add(Me.lblamount20)
        Me.Controls.Add(Me.lblnotify25)
        Me.Controls.Add(Me.lblnotify20)
        Me.Controls.Add(Me.Lblwarning)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblname)
        Me.Controls.Add(Me.lblpassword)
        Me.Controls.Add(Me.lblcompname)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.btnIn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblamountall)
        Me.Controls.Add(Me.lblamountview)
        Me.Controls.Add(Me.lblpauserestores)
        Me.Controls.Add(Me.lbltimecounts20)
        Me.Controls.Add(Me.lblrbn)
        Me.Controls.Add(Me.lblbtnintemp)
        Me.Controls.Add(Me.lblindeleted)
        Me.Controls.Add(Me.lbltimecounts25)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lblcheckduplicatelogin)
        Me.Controls.Add(Me.lblnotifyall)
        Me.Controls.Add(Me.lblcompnametemp)
        Me.Controls.Add(Me.lblmiscsalesamounttemp)
        Me.Controls.Add(Me.lbltimeall)
        Me.Controls.Add(Me.lbltransactiontype)
        Me.Controls.Add(Me.lblemplogin)
        Me.Controls.Add(Me.lbltemp)
        Me.Controls.Add(Me.lblPromoDiscountAmounttoclient)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
