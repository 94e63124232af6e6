Imports System.IO
Imports ADODB
Imports System.Threading
Imports JRO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuLogin = New System.Windows.Forms.MenuItem
        Me.mnuLogOut = New System.Windows.Forms.MenuItem
        Me.mnuSalesForm = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuRate = New System.Windows.Forms.MenuItem
        Me.mnuItems = New System.Windows.Forms.MenuItem
        Me.mnuNetwork = New System.Windows.Forms.MenuItem
        Me.mnuDatabase = New System.Windows.Forms.MenuItem
        Me.mnuEmployees = New System.Windows.Forms.MenuItem
        Me.mnucloseclientprograms = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuSalesRep = New System.Windows.Forms.MenuItem
        Me.mnuLoginRec = New System.Windows.Forms.MenuItem
        Me.mnuCustInfo = New System.Windows.Forms.MenuItem
        Me.mnuTransferRec = New System.Windows.Forms.MenuItem
        Me.mnuTools = New System.Windows.Forms.MenuItem
        Me.mnuPauseAll = New System.Windows.Forms.MenuItem
        Me.mnuResumeAll = New System.Windows.Forms.MenuItem
        Me.mnuTransfer = New System.Windows.Forms.MenuItem
        Me.mnubackupdb = New System.Windows.Forms.MenuItem
        Me.mnuCompactDatabase = New System.Windows.Forms.MenuItem
        Me.mnuShutdown = New System.Windows.Forms.MenuItem
        Me.mnuCreateCust = New System.Windows.Forms.MenuItem
        Me.mnunote = New System.Windows.Forms.MenuItem
        Me.mnuhidedrive = New System.Windows.Forms.MenuItem
        Me.mnusendclients = New System.Windows.Forms.MenuItem
        Me.mnusendsettings = New System.Windows.Forms.MenuItem
        Me.mnusendsystemtime = New System.Windows.Forms.MenuItem
        Me.mnusendempnametoclients = New System.Windows.Forms.MenuItem
        Me.mnudonotrun = New System.Windows.Forms.MenuItem
        Me.mnuallowinternet = New System.Windows.Forms.MenuItem
        Me.mnudenyinternet = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.mnuabout = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.btnview = New System.Windows.Forms.Button
        Me.Timerview = New System.Windows.Forms.Timer(Me.components)
        Me.Button39 = New System.Windows.Forms.Button
        Me.Button40 = New System.Windows.Forms.Button
        Me.Button41 = New System.Windows.Forms.Button
        Me.Button42 = New System.Windows.Forms.Button
        Me.Button38 = New System.Windows.Forms.Button
        Me.Button37 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button50 = New System.Windows.Forms.Button
        Me.Button49 = New System.Windows.Forms.Button
        Me.Button48 = New System.Windows.Forms.Button
        Me.Button47 = New System.Windows.Forms.Button
        Me.Button46 = New System.Windows.Forms.Button
        Me.Button45 = New System.Windows.Forms.Button
        Me.Button44 = New System.Windows.Forms.Button
        Me.Button43 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timerunlock = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Timertime = New System.Windows.Forms.Timer(Me.components)
        Me.lbllow = New System.Windows.Forms.Label
        Me.lblhigh = New System.Windows.Forms.Label
        Me.lblpromoindex = New System.Windows.Forms.Label
        Me.lblpromo = New System.Windows.Forms.Label
        Me.lblsingle = New System.Windows.Forms.Label
        Me.lblminrental = New System.Windows.Forms.Label
        Me.lblGracePeriod = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button51 = New System.Windows.Forms.Button
        Me.Button52 = New System.Windows.Forms.Button
        Me.Button53 = New System.Windows.Forms.Button
        Me.Button54 = New System.Windows.Forms.Button
        Me.Button55 = New System.Windows.Forms.Button
        Me.Button56 = New System.Windows.Forms.Button
        Me.Button57 = New System.Windows.Forms.Button
        Me.Button58 = New System.Windows.Forms.Button
        Me.Button59 = New System.Windows.Forms.Button
        Me.Button60 = New System.Windows.Forms.Button
        Me.Button61 = New System.Windows.Forms.Button
        Me.Button62 = New System.Windows.Forms.Button
        Me.Button63 = New System.Windows.Forms.Button
        Me.Button64 = New System.Windows.Forms.Button
        Me.Button65 = New System.Windows.Forms.Button
        Me.Button66 = New System.Windows.Forms.Button
        Me.Button67 = New System.Windows.Forms.Button
        Me.Button68 = New System.Windows.Forms.Button
        Me.Button69 = New System.Windows.Forms.Button
        Me.Button70 = New System.Windows.Forms.Button
        Me.Button71 = New System.Windows.Forms.Button
        Me.Button72 = New System.Windows.Forms.Button
        Me.Button73 = New System.Windows.Forms.Button
        Me.Button74 = New System.Windows.Forms.Button
        Me.Button75 = New System.Windows.Forms.Button
        Me.Button76 = New System.Windows.Forms.Button
        Me.Button77 = New System.Windows.Forms.Button
        Me.Button78 = New System.Windows.Forms.Button
        Me.Button79 = New System.Windows.Forms.Button
        Me.Button80 = New System.Windows.Forms.Button
        Me.Button81 = New System.Windows.Forms.Button
        Me.Button82 = New System.Windows.Forms.Button
        Me.Button83 = New System.Windows.Forms.Button
        Me.Button84 = New System.Windows.Forms.Button
        Me.Button85 = New System.Windows.Forms.Button
        Me.Button86 = New System.Windows.Forms.Button
        Me.Button87 = New System.Windows.Forms.Button
        Me.Button88 = New System.Windows.Forms.Button
        Me.Button89 = New System.Windows.Forms.Button
        Me.Button90 = New System.Windows.Forms.Button
        Me.Button91 = New System.Windows.Forms.Button
        Me.Button92 = New System.Windows.Forms.Button
        Me.Button93 = New System.Windows.Forms.Button
        Me.Button94 = New System.Windows.Forms.Button
        Me.Button95 = New System.Windows.Forms.Button
        Me.Button96 = New System.Windows.Forms.Button
        Me.Button97 = New System.Windows.Forms.Button
        Me.Button98 = New System.Windows.Forms.Button
        Me.Button99 = New System.Windows.Forms.Button
        Me.Button100 = New System.Windows.Forms.Button
        Me.Button101 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblnc = New System.Windows.Forms.Label
        Me.lbltemp = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.TimerProgressBar1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblloading = New System.Windows.Forms.Label
        Me.lblpreviouspromoindex = New System.Windows.Forms.Label
        Me.TimerChangeTime = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblEntryNumberTemp = New System.Windows.Forms.Label
        Me.lblNet1 = New System.Windows.Forms.Label
        Me.lblNet4 = New System.Windows.Forms.Label
        Me.lblNet2 = New System.Windows.Forms.Label
        Me.lblNet5 = New System.Windows.Forms.Label
        Me.lblNet3 = New System.Windows.Forms.Label
        Me.lblNet8 = New System.Windows.Forms.Label
        Me.lblNet10 = New System.Windows.Forms.Label
        Me.lblNet7 = New System.Windows.Forms.Label
        Me.lblNet9 = New System.Windows.Forms.Label
        Me.lblNet6 = New System.Windows.Forms.Label
        Me.lblNet18 = New System.Windows.Forms.Label
        Me.lblNet20 = New System.Windows.Forms.Label
        Me.lblNet17 = New System.Windows.Forms.Label
        Me.lblNet19 = New System.Windows.Forms.Label
        Me.lblNet16 = New System.Windows.Forms.Label
        Me.lblNet13 = New System.Windows.Forms.Label
        Me.lblNet15 = New System.Windows.Forms.Label
        Me.lblNet12 = New System.Windows.Forms.Label
        Me.lblNet14 = New System.Windows.Forms.Label
        Me.lblNet11 = New System.Windows.Forms.Label
        Me.lblNet28 = New System.Windows.Forms.Label
        Me.lblNet30 = New System.Windows.Forms.Label
        Me.lblNet27 = New System.Windows.Forms.Label
        Me.lblNet29 = New System.Windows.Forms.Label
        Me.lblNet26 = New System.Windows.Forms.Label
        Me.lblNet23 = New System.Windows.Forms.Label
        Me.lblNet25 = New System.Windows.Forms.Label
        Me.lblNet22 = New System.Windows.Forms.Label
        Me.lblNet24 = New System.Windows.Forms.Label
        Me.lblNet21 = New System.Windows.Forms.Label
        Me.lblNet38 = New System.Windows.Forms.Label
        Me.lblNet40 = New System.Windows.Forms.Label
        Me.lblNet37 = New System.Windows.Forms.Label
        Me.lblNet39 = New System.Windows.Forms.Label
        Me.lblNet36 = New System.Windows.Forms.Label
        Me.lblNet33 = New System.Windows.Forms.Label
        Me.lblNet35 = New System.Windows.Forms.Label
        Me.lblNet32 = New System.Windows.Forms.Label
        Me.lblNet34 = New System.Windows.Forms.Label
        Me.lblNet31 = New System.Windows.Forms.Label
        Me.lblNet48 = New System.Windows.Forms.Label
        Me.lblNet50 = New System.Windows.Forms.Label
        Me.lblNet47 = New System.Windows.Forms.Label
        Me.lblNet49 = New System.Windows.Forms.Label
        Me.lblNet46 = New System.Windows.Forms.Label
        Me.lblNet43 = New System.Windows.Forms.Label
        Me.lblNet45 = New System.Windows.Forms.Label
        Me.lblNet42 = New System.Windows.Forms.Label
        Me.lblNet44 = New System.Windows.Forms.Label
        Me.lblNet41 = New System.Windows.Forms.Label
        Me.lblNet58 = New System.Windows.Forms.Label
        Me.lblNet60 = New System.Windows.Forms.Label
        Me.lblNet57 = New System.Windows.Forms.Label
        Me.lblNet59 = New System.Windows.Forms.Label
        Me.lblNet56 = New System.Windows.Forms.Label
        Me.lblNet53 = New System.Windows.Forms.Label
        Me.lblNet55 = New System.Windows.Forms.Label
        Me.lblNet52 = New System.Windows.Forms.Label
        Me.lblNet54 = New System.Windows.Forms.Label
        Me.lblNet51 = New System.Windows.Forms.Label
        Me.lblNet68 = New System.Windows.Forms.Label
        Me.lblNet70 = New System.Windows.Forms.Label
        Me.lblNet67 = New System.Windows.Forms.Label
        Me.lblNet69 = New System.Windows.Forms.Label
        Me.lblNet66 = New System.Windows.Forms.Label
        Me.lblNet63 = New System.Windows.Forms.Label
        Me.lblNet65 = New System.Windows.Forms.Label
        Me.lblNet62 = New System.Windows.Forms.Label
        Me.lblNet64 = New System.Windows.Forms.Label
        Me.lblNet61 = New System.Windows.Forms.Label
        Me.lblNet78 = New System.Windows.Forms.Label
        Me.lblNet80 = New System.Windows.Forms.Label
        Me.lblNet77 = New System.Windows.Forms.Label
        Me.lblNet79 = New System.Windows.Forms.Label
        Me.lblNet76 = New System.Windows.Forms.Label
        Me.lblNet73 = New System.Windows.Forms.Label
        Me.lblNet75 = New System.Windows.Forms.Label
        Me.lblNet72 = New System.Windows.Forms.Label
        Me.lblNet74 = New System.Windows.Forms.Label
        Me.lblNet71 = New System.Windows.Forms.Label
        Me.lblNet88 = New System.Windows.Forms.Label
        Me.lblNet90 = New System.Windows.Forms.Label
        Me.lblNet87 = New System.Windows.Forms.Label
        Me.lblNet89 = New System.Windows.Forms.Label
        Me.lblNet86 = New System.Windows.Forms.Label
        Me.lblNet83 = New System.Windows.Forms.Label
        Me.lblNet85 = New System.Windows.Forms.Label
        Me.lblNet82 = New System.Windows.Forms.Label
        Me.lblNet84 = New System.Windows.Forms.Label
        Me.lblNet81 = New System.Windows.Forms.Label
        Me.lblNet98 = New System.Windows.Forms.Label
        Me.lblNet100 = New System.Windows.Forms.Label
        Me.lblNet97 = New System.Windows.Forms.Label
        Me.lblNet99 = New System.Windows.Forms.Label
        Me.lblNet96 = New System.Windows.Forms.Label
        Me.lblNet93 = New System.Windows.Forms.Label
        Me.lblNet95 = New System.Windows.Forms.Label
        Me.lblNet92 = New System.Windows.Forms.Label
        Me.lblNet94 = New System.Windows.Forms.Label
        Me.lblNet91 = New System.Windows.Forms.Label
        Me.Timeroktotransfer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timerpauseallenable = New System.Windows.Forms.Timer(Me.components)
        Me.Timeraddseconds = New System.Windows.Forms.Timer(Me.components)
        Me.Timercheckconnection = New System.Windows.Forms.Timer(Me.components)
        Me.Timerchecktimechange = New System.Windows.Forms.Timer(Me.components)
        Me.Label3508 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Timermaxtnum = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(9, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(37, 37)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "1"
        Me.ToolTip1.SetToolTip(Me.Button1, "click to open timer")
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(53, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(37, 37)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.Button2, "click to open timer")
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(97, 6)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(37, 37)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "3"
        Me.ToolTip1.SetToolTip(Me.Button3, "click to open timer")
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Enabled = False
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(141, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(3, 3)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "4"
        Me.ToolTip1.SetToolTip(Me.Button4, "click to open timer")
        '
        'Button5
        '
        Me.Button5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Enabled = False
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(185, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(3, 3)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "5"
        Me.ToolTip1.SetToolTip(Me.Button5, "click to open timer")
        '
        'Button6
        '
        Me.Button6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Enabled = False
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(229, 6)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(3, 3)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "6"
        Me.ToolTip1.SetToolTip(Me.Button6, "click to open timer")
        '
        'Button7
        '
        Me.Button7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Enabled = False
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(273, 6)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(3, 3)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "7"
        Me.ToolTip1.SetToolTip(Me.Button7, "click to open timer")
        '
        'Button8
        '
        Me.Button8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Enabled = False
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(317, 6)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(3, 3)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "8"
        Me.ToolTip1.SetToolTip(Me.Button8, "click to open timer")
        '
        'Button9
        '
        Me.Button9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.Enabled = False
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(361, 6)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(3, 3)
        Me.Button9.TabIndex = 8
        Me.Button9.Text = "9"
        Me.ToolTip1.SetToolTip(Me.Button9, "click to open timer")
        '
        'Button10
        '
        Me.Button10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.Enabled = False
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(405, 6)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(3, 3)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = "10"
        Me.ToolTip1.SetToolTip(Me.Button10, "click to open timer")
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuTools, Me.MenuItem19, Me.MenuItem20})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLogin, Me.mnuLogOut, Me.mnuSalesForm, Me.mnuExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuLogin
        '
        Me.mnuLogin.Index = 0
        Me.mnuLogin.Text = "LogIn"
        '
        'mnuLogOut
        '
        Me.mnuLogOut.Index = 1
        Me.mnuLogOut.Text = "LogOut"
        '
        'mnuSalesForm
        '
        Me.mnuSalesForm.Index = 2
        Me.mnuSalesForm.Text = "Sales Form"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 3
        Me.mnuExit.Text = "Exit"
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRate, Me.mnuItems, Me.mnuNetwork, Me.mnuDatabase, Me.mnuEmployees, Me.mnucloseclientprograms})
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuRate
        '
        Me.mnuRate.Index = 0
        Me.mnuRate.Text = "Rate"
        '
        'mnuItems
        '
        Me.mnuItems.Index = 1
        Me.mnuItems.Text = "Items"
        '
        'mnuNetwork
        '
        Me.mnuNetwork.Index = 2
        Me.mnuNetwork.Text = "Network"
        '
        'mnuDatabase
        '
        Me.mnuDatabase.Index = 3
        Me.mnuDatabase.Text = "Database"
        '
        'mnuEmployees
        '
        Me.mnuEmployees.Index = 4
        Me.mnuEmployees.Text = "Employees"
        '
        'mnucloseclientprograms
        '
        Me.mnucloseclientprograms.Index = 5
        Me.mnucloseclientprograms.Text = "Close Programs"
        '
        'mnuView
        '
        Me.mnuView.Index = 2
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSalesRep, Me.mnuLoginRec, Me.mnuCustInfo, Me.mnuTransferRec})
        Me.mnuView.Text = "&View"
        '
        'mnuSalesRep
        '
        Me.mnuSalesRep.Index = 0
        Me.mnuSalesRep.Text = "Sales Report"
        '
        'mnuLoginRec
        '
        Me.mnuLoginRec.Index = 1
        Me.mnuLoginRec.Text = "LogIn/Activity Records"
        '
        'mnuCustInfo
        '
        Me.mnuCustInfo.Index = 2
        Me.mnuCustInfo.Text = "Customer Info"
        '
        'mnuTransferRec
        '
        Me.mnuTransferRec.Index = 3
        Me.mnuTransferRec.Text = "Transfer Records"
        '
        'mnuTools
        '
        Me.mnuTools.Index = 3
        Me.mnuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPauseAll, Me.mnuResumeAll, Me.mnuTransfer, Me.mnubackupdb, Me.mnuCompactDatabase, Me.mnuShutdown, Me.mnuCreateCust, Me.mnunote, Me.mnuhidedrive, Me.mnusendclients})
        Me.mnuTools.Text = "&Tools"
        '
        'mnuPauseAll
        '
        Me.mnuPauseAll.Index = 0
        Me.mnuPauseAll.Text = "Pause All"
        '
        'mnuResumeAll
        '
        Me.mnuResumeAll.Index = 1
        Me.mnuResumeAll.Text = "Resume All"
        '
        'mnuTransfer
        '
        Me.mnuTransfer.Index = 2
        Me.mnuTransfer.Text = "Transfer Timer"
        '
        'mnubackupdb
        '
        Me.mnubackupdb.Index = 3
        Me.mnubackupdb.Text = "Backup Database"
        '
        'mnuCompactDatabase
        '
        Me.mnuCompactDatabase.Index = 4
        Me.mnuCompactDatabase.Text = "Compact Database"
        '
        'mnuShutdown
        '
        Me.mnuShutdown.Index = 5
        Me.mnuShutdown.Text = "Reboot/Shutdown"
        '
        'mnuCreateCust
        '
        Me.mnuCreateCust.Index = 6
        Me.mnuCreateCust.Text = "Create Customer Account"
        '
        'mnunote
        '
        Me.mnunote.Index = 7
        Me.mnunote.Text = "Employee's Note"
        '
        'mnuhidedrive
        '
        Me.mnuhidedrive.Index = 8
        Me.mnuhidedrive.Text = "Hide Drives"
        '
        'mnusendclients
        '
        Me.mnusendclients.Index = 9
        Me.mnusendclients.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnusendsettings, Me.mnusendsystemtime, Me.mnusendempnametoclients, Me.mnudonotrun, Me.mnuallowinternet, Me.mnudenyinternet})
        Me.mnusendclients.Text = "Send to Clients"
        '
        'mnusendsettings
        '
        Me.mnusendsettings.Index = 0
        Me.mnusendsettings.Text = "Send Settings to Clients"
        '
        'mnusendsystemtime
        '
        Me.mnusendsystemtime.Index = 1
        Me.mnusendsystemtime.Text = "Send System Time to Clients"
        '
        'mnusendempnametoclients
        '
        Me.mnusendempnametoclients.Index = 2
        Me.mnusendempnametoclients.Text = "Send Employee Name to Clients"
        '
        'mnudonotrun
        '
        Me.mnudonotrun.Index = 3
        Me.mnudonotrun.Text = "Do Not Run at Startup"
        '
        'mnuallowinternet
        '
        Me.mnuallowinternet.Index = 4
        Me.mnuallowinternet.Text = "Allow Internet on Low Rate(XP clients)"
        '
        'mnudenyinternet
        '
        Me.mnudenyinternet.Index = 5
        Me.mnudenyinternet.Text = "Deny Internet on Low Rate(XP clients)"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 4
        Me.MenuItem19.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuabout})
        Me.MenuItem19.Text = "&Help"
        '
        'mnuabout
        '
        Me.mnuabout.Index = 0
        Me.mnuabout.Text = "&About"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 5
        Me.MenuItem20.Text = ""
        '
        'Button11
        '
        Me.Button11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.Enabled = False
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(449, 6)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(3, 3)
        Me.Button11.TabIndex = 19
        Me.Button11.Text = "11"
        Me.ToolTip1.SetToolTip(Me.Button11, "click to open timer")
        '
        'Button12
        '
        Me.Button12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.Enabled = False
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(493, 6)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(3, 3)
        Me.Button12.TabIndex = 18
        Me.Button12.Text = "12"
        Me.ToolTip1.SetToolTip(Me.Button12, "click to open timer")
        '
        'Button13
        '
        Me.Button13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.Enabled = False
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(537, 6)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(3, 3)
        Me.Button13.TabIndex = 17
        Me.Button13.Text = "13"
        Me.ToolTip1.SetToolTip(Me.Button13, "click to open timer")
        '
        'Button14
        '
        Me.Button14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.Enabled = False
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(581, 6)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(3, 3)
        Me.Button14.TabIndex = 16
        Me.Button14.Text = "14"
        Me.ToolTip1.SetToolTip(Me.Button14, "click to open timer")
        '
        'Button15
        '
        Me.Button15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button15.BackColor = System.Drawing.SystemColors.Control
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button15.Enabled = False
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(625, 6)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(3, 3)
        Me.Button15.TabIndex = 15
        Me.Button15.Text = "15"
        Me.ToolTip1.SetToolTip(Me.Button15, "click to open timer")
        '
        'Button16
        '
        Me.Button16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button16.BackColor = System.Drawing.SystemColors.Control
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button16.Enabled = False
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(669, 6)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(3, 3)
        Me.Button16.TabIndex = 14
        Me.Button16.Text = "16"
        Me.ToolTip1.SetToolTip(Me.Button16, "click to open timer")
        '
        'Button17
        '
        Me.Button17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button17.BackColor = System.Drawing.SystemColors.Control
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button17.Enabled = False
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(713, 6)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(3, 3)
        Me.Button17.TabIndex = 13
        Me.Button17.Text = "17"
        Me.ToolTip1.SetToolTip(Me.Button17, "click to open timer")
        '
        'Button18
        '
        Me.Button18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button18.BackColor = System.Drawing.SystemColors.Control
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button18.Enabled = False
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(757, 6)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(3, 3)
        Me.Button18.TabIndex = 12
        Me.Button18.Text = "18"
        Me.ToolTip1.SetToolTip(Me.Button18, "click to open timer")
        '
        'Button19
        '
        Me.Button19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button19.BackColor = System.Drawing.SystemColors.Control
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button19.Enabled = False
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(801, 6)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(3, 3)
        Me.Button19.TabIndex = 11
        Me.Button19.Text = "19"
        Me.ToolTip1.SetToolTip(Me.Button19, "click to open timer")
        '
        'Button20
        '
        Me.Button20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button20.BackColor = System.Drawing.SystemColors.Control
        Me.Button20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button20.Enabled = False
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(845, 6)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(3, 3)
        Me.Button20.TabIndex = 10
        Me.Button20.Text = "20"
        Me.ToolTip1.SetToolTip(Me.Button20, "click to open timer")
        '
        'Button21
        '
        Me.Button21.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button21.BackColor = System.Drawing.SystemColors.Control
        Me.Button21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button21.Enabled = False
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button21.Location = New System.Drawing.Point(9, 47)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(3, 3)
        Me.Button21.TabIndex = 29
        Me.Button21.Text = "21"
        Me.ToolTip1.SetToolTip(Me.Button21, "click to open timer")
        '
        'Button22
        '
        Me.Button22.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button22.BackColor = System.Drawing.SystemColors.Control
        Me.Button22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button22.Enabled = False
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button22.Location = New System.Drawing.Point(53, 47)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(3, 3)
        Me.Button22.TabIndex = 28
        Me.Button22.Text = "22"
        Me.ToolTip1.SetToolTip(Me.Button22, "click to open timer")
        '
        'Button23
        '
        Me.Button23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button23.BackColor = System.Drawing.SystemColors.Control
        Me.Button23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button23.Enabled = False
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button23.Location = New System.Drawing.Point(97, 47)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(3, 3)
        Me.Button23.TabIndex = 27
        Me.Button23.Text = "23"
        Me.ToolTip1.SetToolTip(Me.Button23, "click to open timer")
        '
        'Button24
        '
        Me.Button24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button24.BackColor = System.Drawing.SystemColors.Control
        Me.Button24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button24.Enabled = False
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button24.Location = New System.Drawing.Point(141, 47)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(3, 3)
        Me.Button24.TabIndex = 26
        Me.Button24.Text = "24"
        Me.ToolTip1.SetToolTip(Me.Button24, "click to open timer")
        '
        'Button25
        '
        Me.Button25.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button25.BackColor = System.Drawing.SystemColors.Control
        Me.Button25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button25.Enabled = False
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button25.Location = New System.Drawing.Point(185, 47)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(3, 3)
        Me.Button25.TabIndex = 25
        Me.Button25.Text = "25"
        Me.ToolTip1.SetToolTip(Me.Button25, "click to open timer")
        '
        'Button26
        '
        Me.Button26.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button26.BackColor = System.Drawing.SystemColors.Control
        Me.Button26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button26.Enabled = False
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button26.Location = New System.Drawing.Point(229, 47)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(3, 3)
        Me.Button26.TabIndex = 24
        Me.Button26.Text = "26"
        Me.ToolTip1.SetToolTip(Me.Button26, "click to open timer")
        '
        'Button27
        '
        Me.Button27.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button27.BackColor = System.Drawing.SystemColors.Control
        Me.Button27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button27.Enabled = False
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button27.Location = New System.Drawing.Point(273, 47)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(3, 3)
        Me.Button27.TabIndex = 23
        Me.Button27.Text = "27"
        Me.ToolTip1.SetToolTip(Me.Button27, "click to open timer")
        '
        'Button28
        '
        Me.Button28.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button28.BackColor = System.Drawing.SystemColors.Control
        Me.Button28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button28.Enabled = False
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(317, 47)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(3, 3)
        Me.Button28.TabIndex = 22
        Me.Button28.Text = "28"
        Me.ToolTip1.SetToolTip(Me.Button28, "click to open timer")
        '
        'Button29
        '
        Me.Button29.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button29.BackColor = System.Drawing.SystemColors.Control
        Me.Button29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button29.Enabled = False
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(361, 47)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(3, 3)
        Me.Button29.TabIndex = 21
        Me.Button29.Text = "29"
        Me.ToolTip1.SetToolTip(Me.Button29, "click to open timer")
        '
        'Button30
        '
        Me.Button30.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button30.BackColor = System.Drawing.SystemColors.Control
        Me.Button30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button30.Enabled = False
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(405, 47)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(3, 3)
        Me.Button30.TabIndex = 20
        Me.Button30.Text = "30"
        Me.ToolTip1.SetToolTip(Me.Button30, "click to open timer")
        '
        'btnview
        '
        Me.btnview.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnview.BackColor = System.Drawing.SystemColors.Control
        Me.btnview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnview.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnview.Location = New System.Drawing.Point(900, 170)
        Me.btnview.Name = "btnview"
        Me.btnview.Size = New System.Drawing.Size(108, 37)
        Me.btnview.TabIndex = 30
        Me.btnview.Text = "View All"
        Me.ToolTip1.SetToolTip(Me.btnview, "click to view summary")
        '
        'Timerview
        '
        Me.Timerview.Interval = 1000
        '
        'Button39
        '
        Me.Button39.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button39.BackColor = System.Drawing.SystemColors.Control
        Me.Button39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button39.Enabled = False
        Me.Button39.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.Location = New System.Drawing.Point(801, 47)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(3, 3)
        Me.Button39.TabIndex = 343
        Me.Button39.Text = "39"
        Me.ToolTip1.SetToolTip(Me.Button39, "click to open timer")
        '
        'Button40
        '
        Me.Button40.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button40.BackColor = System.Drawing.SystemColors.Control
        Me.Button40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button40.Enabled = False
        Me.Button40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.Location = New System.Drawing.Point(845, 47)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(3, 3)
        Me.Button40.TabIndex = 342
        Me.Button40.Text = "40"
        Me.ToolTip1.SetToolTip(Me.Button40, "click to open timer")
        '
        'Button41
        '
        Me.Button41.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button41.BackColor = System.Drawing.SystemColors.Control
        Me.Button41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button41.Enabled = False
        Me.Button41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.Location = New System.Drawing.Point(9, 88)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(3, 3)
        Me.Button41.TabIndex = 341
        Me.Button41.Text = "41"
        Me.ToolTip1.SetToolTip(Me.Button41, "click to open timer")
        '
        'Button42
        '
        Me.Button42.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button42.BackColor = System.Drawing.SystemColors.Control
        Me.Button42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button42.Enabled = False
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.Location = New System.Drawing.Point(53, 88)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(3, 3)
        Me.Button42.TabIndex = 340
        Me.Button42.Text = "42"
        Me.ToolTip1.SetToolTip(Me.Button42, "click to open timer")
        '
        'Button38
        '
        Me.Button38.Anchor = System.Windows.Forms.AnchorStyles.Top
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        End Sub
#End Region

    End Class
