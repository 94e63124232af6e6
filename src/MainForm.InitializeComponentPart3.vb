Imports System.Threading, System.Drawing.Drawing2D
Imports System.Drawing.Printing, System.IO
Imports ADODB
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'Button84
        '
        Button84.Cursor = System.Windows.Forms.Cursors.Hand
        Button84.Enabled = False
        Button84.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button84.Location = New System.Drawing.Point(141, 170)
        Button84.Name = "Button84"
        Button84.Size = New System.Drawing.Size(3, 3)
        Button84.TabIndex = 411
        Button84.Text = "84"
        ToolTip1.SetToolTip(Button84, "click to open timer")
        '
        'Button85
        '
        Button85.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button85.BackColor = System.Drawing.SystemColors.Control
        Button85.Cursor = System.Windows.Forms.Cursors.Hand
        Button85.Enabled = False
        Button85.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button85.Location = New System.Drawing.Point(185, 170)
        Button85.Name = "Button85"
        Button85.Size = New System.Drawing.Size(3, 3)
        Button85.TabIndex = 412
        Button85.Text = "85"
        ToolTip1.SetToolTip(Button85, "click to open timer")
        '
        'Button86
        '
        Button86.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button86.BackColor = System.Drawing.SystemColors.Control
        Button86.Cursor = System.Windows.Forms.Cursors.Hand
        Button86.Enabled = False
        Button86.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button86.Location = New System.Drawing.Point(229, 170)
        Button86.Name = "Button86"
        Button86.Size = New System.Drawing.Size(3, 3)
        Button86.TabIndex = 405
        Button86.Text = "86"
        ToolTip1.SetToolTip(Button86, "click to open timer")
        '
        'Button87
        '
        Button87.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button87.BackColor = System.Drawing.SystemColors.Control
        Button87.Cursor = System.Windows.Forms.Cursors.Hand
        Button87.Enabled = False
        Button87.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button87.Location = New System.Drawing.Point(273, 170)
        Button87.Name = "Button87"
        Button87.Size = New System.Drawing.Size(3, 3)
        Button87.TabIndex = 408
        Button87.Text = "87"
        ToolTip1.SetToolTip(Button87, "click to open timer")
        '
        'Button88
        '
        Button88.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button88.BackColor = System.Drawing.SystemColors.Control
        Button88.Cursor = System.Windows.Forms.Cursors.Hand
        Button88.Enabled = False
        Button88.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button88.Location = New System.Drawing.Point(317, 170)
        Button88.Name = "Button88"
        Button88.Size = New System.Drawing.Size(3, 3)
        Button88.TabIndex = 409
        Button88.Text = "88"
        ToolTip1.SetToolTip(Button88, "click to open timer")
        '
        'Button89
        '
        Button89.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button89.BackColor = System.Drawing.SystemColors.Control
        Button89.Cursor = System.Windows.Forms.Cursors.Hand
        Button89.Enabled = False
        Button89.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button89.Location = New System.Drawing.Point(361, 170)
        Button89.Name = "Button89"
        Button89.Size = New System.Drawing.Size(3, 3)
        Button89.TabIndex = 406
        Button89.Text = "89"
        ToolTip1.SetToolTip(Button89, "click to open timer")
        '
        'Button90
        '
        Button90.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button90.BackColor = System.Drawing.SystemColors.Control
        Button90.Cursor = System.Windows.Forms.Cursors.Hand
        Button90.Enabled = False
        Button90.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button90.Location = New System.Drawing.Point(405, 170)
        Button90.Name = "Button90"
        Button90.Size = New System.Drawing.Size(3, 3)
        Button90.TabIndex = 413
        Button90.Text = "90"
        ToolTip1.SetToolTip(Button90, "click to open timer")
        '
        'Button91
        '
        Button91.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button91.BackColor = System.Drawing.SystemColors.Control
        Button91.Cursor = System.Windows.Forms.Cursors.Hand
        Button91.Enabled = False
        Button91.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button91.Location = New System.Drawing.Point(449, 170)
        Button91.Name = "Button91"
        Button91.Size = New System.Drawing.Size(3, 3)
        Button91.TabIndex = 400
        Button91.Text = "91"
        ToolTip1.SetToolTip(Button91, "click to open timer")
        '
        'Button92
        '
        Button92.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button92.BackColor = System.Drawing.SystemColors.Control
        Button92.Cursor = System.Windows.Forms.Cursors.Hand
        Button92.Enabled = False
        Button92.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button92.Location = New System.Drawing.Point(493, 170)
        Button92.Name = "Button92"
        Button92.Size = New System.Drawing.Size(3, 3)
        Button92.TabIndex = 404
        Button92.Text = "92"
        ToolTip1.SetToolTip(Button92, "click to open timer")
        '
        'Button93
        '
        Button93.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button93.BackColor = System.Drawing.SystemColors.Control
        Button93.Cursor = System.Windows.Forms.Cursors.Hand
        Button93.Enabled = False
        Button93.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button93.Location = New System.Drawing.Point(537, 170)
        Button93.Name = "Button93"
        Button93.Size = New System.Drawing.Size(3, 3)
        Button93.TabIndex = 397
        Button93.Text = "93"
        ToolTip1.SetToolTip(Button93, "click to open timer")
        '
        'Button94
        '
        Button94.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button94.BackColor = System.Drawing.SystemColors.Control
        Button94.Cursor = System.Windows.Forms.Cursors.Hand
        Button94.Enabled = False
        Button94.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button94.Location = New System.Drawing.Point(581, 170)
        Button94.Name = "Button94"
        Button94.Size = New System.Drawing.Size(3, 3)
        Button94.TabIndex = 401
        Button94.Text = "94"
        ToolTip1.SetToolTip(Button94, "click to open timer")
        '
        'Button95
        '
        Button95.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button95.BackColor = System.Drawing.SystemColors.Control
        Button95.Cursor = System.Windows.Forms.Cursors.Hand
        Button95.Enabled = False
        Button95.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button95.Location = New System.Drawing.Point(625, 170)
        Button95.Name = "Button95"
        Button95.Size = New System.Drawing.Size(3, 3)
        Button95.TabIndex = 402
        Button95.Text = "95"
        ToolTip1.SetToolTip(Button95, "click to open timer")
        '
        'Button96
        '
        Button96.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button96.BackColor = System.Drawing.SystemColors.Control
        Button96.Cursor = System.Windows.Forms.Cursors.Hand
        Button96.Enabled = False
        Button96.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button96.Location = New System.Drawing.Point(669, 170)
        Button96.Name = "Button96"
        Button96.Size = New System.Drawing.Size(3, 3)
        Button96.TabIndex = 395
        Button96.Text = "96"
        ToolTip1.SetToolTip(Button96, "click to open timer")
        '
        'Button97
        '
        Button97.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button97.BackColor = System.Drawing.SystemColors.Control
        Button97.Cursor = System.Windows.Forms.Cursors.Hand
        Button97.Enabled = False
        Button97.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button97.Location = New System.Drawing.Point(713, 170)
        Button97.Name = "Button97"
        Button97.Size = New System.Drawing.Size(3, 3)
        Button97.TabIndex = 398
        Button97.Text = "97"
        ToolTip1.SetToolTip(Button97, "click to open timer")
        '
        'Button98
        '
        Button98.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button98.BackColor = System.Drawing.SystemColors.Control
        Button98.Cursor = System.Windows.Forms.Cursors.Hand
        Button98.Enabled = False
        Button98.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button98.Location = New System.Drawing.Point(757, 170)
        Button98.Name = "Button98"
        Button98.Size = New System.Drawing.Size(3, 3)
        Button98.TabIndex = 399
        Button98.Text = "98"
        ToolTip1.SetToolTip(Button98, "click to open timer")
        '
        'Button99
        '
        Button99.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button99.BackColor = System.Drawing.SystemColors.Control
        Button99.Cursor = System.Windows.Forms.Cursors.Hand
        Button99.Enabled = False
        Button99.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button99.Location = New System.Drawing.Point(801, 170)
        Button99.Name = "Button99"
        Button99.Size = New System.Drawing.Size(3, 3)
        Button99.TabIndex = 396
        Button99.Text = "99"
        ToolTip1.SetToolTip(Button99, "click to open timer")
        '
        'Button100
        '
        Button100.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button100.BackColor = System.Drawing.SystemColors.Control
        Button100.Cursor = System.Windows.Forms.Cursors.Hand
        Button100.Enabled = False
        Button100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button100.Location = New System.Drawing.Point(845, 170)
        Button100.Name = "Button100"
        Button100.Size = New System.Drawing.Size(3, 3)
        Button100.TabIndex = 403
        Button100.Text = "100"
        ToolTip1.SetToolTip(Button100, "click to open timer")
        '
        'Button101
        '
        Button101.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button101.BackColor = System.Drawing.SystemColors.Control
        Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Button101.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button101.Location = New System.Drawing.Point(900, 129)
        Button101.Name = "Button101"
        Button101.Size = New System.Drawing.Size(108, 37)
        Button101.TabIndex = 1624
        Button101.Text = "101 (Temp)"
        '
        'lblnc
        '
        lblnc.BackColor = System.Drawing.SystemColors.Control
        lblnc.Location = New System.Drawing.Point(906, 110)
        lblnc.Name = "lblnc"
        lblnc.Size = New System.Drawing.Size(3, 3)
        lblnc.TabIndex = 1620
        '
        'lbltemp
        '
        lbltemp.BackColor = System.Drawing.SystemColors.Control
        lbltemp.Location = New System.Drawing.Point(938, 94)
        lbltemp.Name = "lbltemp"
        lbltemp.Size = New System.Drawing.Size(3, 3)
        lbltemp.TabIndex = 1622
        '
        'ProgressBar1
        '
        ProgressBar1.Anchor = System.Windows.Forms.AnchorStyles.None
        ProgressBar1.Location = New System.Drawing.Point(315, 332)
        ProgressBar1.Maximum = 101
        ProgressBar1.Name = "ProgressBar1"
        ProgressBar1.Size = New System.Drawing.Size(390, 25)
        ProgressBar1.TabIndex = 1630
        ProgressBar1.Visible = False
        '
        'TimerProgressBar1
        '
        TimerProgressBar1.Interval = 1
        '
        'lblloading
        '
        lblloading.Anchor = System.Windows.Forms.AnchorStyles.None
        lblloading.BackColor = System.Drawing.Color.RoyalBlue
        lblloading.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblloading.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        lblloading.Location = New System.Drawing.Point(385, 362)
        lblloading.Name = "lblloading"
        lblloading.Size = New System.Drawing.Size(250, 25)
        lblloading.TabIndex = 1631
        lblloading.Text = "Loading..."
        lblloading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblloading.Visible = False
        '
        'lblpreviouspromoindex
        '
        lblpreviouspromoindex.Location = New System.Drawing.Point(959, 111)
        lblpreviouspromoindex.Name = "lblpreviouspromoindex"
        lblpreviouspromoindex.Size = New System.Drawing.Size(3, 3)
        lblpreviouspromoindex.TabIndex = 1633
        '
        'TimerChangeTime
        '
        TimerChangeTime.Interval = 1000
        '
        'Label3
        '
        Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label3.BackColor = System.Drawing.Color.RoyalBlue
        Label3.Location = New System.Drawing.Point(887, 6)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(7, 200)
        Label3.TabIndex = 1635
        '
        'Label4
        '
        Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label4.BackColor = System.Drawing.Color.RoyalBlue
        Label4.Location = New System.Drawing.Point(1014, 5)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(7, 200)
        Label4.TabIndex = 1636
        '
        'lblEntryNumberTemp
        '
        lblEntryNumberTemp.BackColor = System.Drawing.SystemColors.Control
        lblEntryNumberTemp.Location = New System.Drawing.Point(941, 111)
        lblEntryNumberTemp.Name = "lblEntryNumberTemp"
        lblEntryNumberTemp.Size = New System.Drawing.Size(3, 3)
        lblEntryNumberTemp.TabIndex = 3041
        '
        'lblNet1
        '
        lblNet1.BackColor = System.Drawing.SystemColors.Control
        lblNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet1.Location = New System.Drawing.Point(37, 6)
        lblNet1.Name = "lblNet1"
        lblNet1.Size = New System.Drawing.Size(8, 8)
        lblNet1.TabIndex = 3043
        lblNet1.Text = "X"
        lblNet1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet1.Visible = False
        '
        'lblNet4
        '
        lblNet4.BackColor = System.Drawing.SystemColors.Control
        lblNet4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet4.Location = New System.Drawing.Point(169, 6)
        lblNet4.Name = "lblNet4"
        lblNet4.Size = New System.Drawing.Size(3, 3)
        lblNet4.TabIndex = 3045
        lblNet4.Text = "X"
        lblNet4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet4.Visible = False
        '
        'lblNet2
        '
        lblNet2.BackColor = System.Drawing.SystemColors.Control
        lblNet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet2.Location = New System.Drawing.Point(81, 6)
        lblNet2.Name = "lblNet2"
        lblNet2.Size = New System.Drawing.Size(8, 8)
        lblNet2.TabIndex = 3046
        lblNet2.Text = "X"
        lblNet2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet2.Visible = False
        '
        'lblNet5
        '
        lblNet5.BackColor = System.Drawing.SystemColors.Control
        lblNet5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet5.Location = New System.Drawing.Point(213, 6)
        lblNet5.Name = "lblNet5"
        lblNet5.Size = New System.Drawing.Size(3, 3)
        lblNet5.TabIndex = 3047
        lblNet5.Text = "X"
        lblNet5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet5.Visible = False
        '
        'lblNet3
        '
        lblNet3.BackColor = System.Drawing.SystemColors.Control
        lblNet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet3.Location = New System.Drawing.Point(125, 6)
        lblNet3.Name = "lblNet3"
        lblNet3.Size = New System.Drawing.Size(8, 8)
        lblNet3.TabIndex = 3048
        lblNet3.Text = "X"
        lblNet3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet3.Visible = False
        '
        'lblNet8
        '
        lblNet8.BackColor = System.Drawing.SystemColors.Control
        lblNet8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet8.Location = New System.Drawing.Point(345, 6)
        lblNet8.Name = "lblNet8"
        lblNet8.Size = New System.Drawing.Size(3, 3)
        lblNet8.TabIndex = 3055
        lblNet8.Text = "X"
        lblNet8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet8.Visible = False
        '
        'lblNet10
        '
        lblNet10.BackColor = System.Drawing.SystemColors.Control
        lblNet10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet10.Location = New System.Drawing.Point(433, 6)
        lblNet10.Name = "lblNet10"
        lblNet10.Size = New System.Drawing.Size(3, 3)
        lblNet10.TabIndex = 3054
        lblNet10.Text = "X"
        lblNet10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet10.Visible = False
        '
        'lblNet7
        '
        lblNet7.BackColor = System.Drawing.SystemColors.Control
        lblNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet7.Location = New System.Drawing.Point(301, 6)
        lblNet7.Name = "lblNet7"
        lblNet7.Size = New System.Drawing.Size(3, 3)
        lblNet7.TabIndex = 3053
        lblNet7.Text = "X"
        lblNet7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet7.Visible = False
        '
        'lblNet9
        '
        lblNet9.BackColor = System.Drawing.SystemColors.Control
        lblNet9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet9.Location = New System.Drawing.Point(389, 6)
        lblNet9.Name = "lblNet9"
        lblNet9.Size = New System.Drawing.Size(3, 3)
        lblNet9.TabIndex = 3052
        lblNet9.Text = "X"
        lblNet9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet9.Visible = False
        '
        'lblNet6
        '
        lblNet6.BackColor = System.Drawing.SystemColors.Control
        lblNet6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet6.Location = New System.Drawing.Point(257, 6)
        lblNet6.Name = "lblNet6"
        lblNet6.Size = New System.Drawing.Size(3, 3)
        lblNet6.TabIndex = 3051
        lblNet6.Text = "X"
        lblNet6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet6.Visible = False
        '
        'lblNet18
        '
        lblNet18.BackColor = System.Drawing.SystemColors.Control
        lblNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet18.Location = New System.Drawing.Point(785, 6)
        lblNet18.Name = "lblNet18"
        lblNet18.Size = New System.Drawing.Size(3, 3)
        lblNet18.TabIndex = 3085
        lblNet18.Text = "X"
        lblNet18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet18.Visible = False
        '
        'lblNet20
        '
        lblNet20.BackColor = System.Drawing.SystemColors.Control
        lblNet20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet20.Location = New System.Drawing.Point(873, 6)
        lblNet20.Name = "lblNet20"
        lblNet20.Size = New System.Drawing.Size(3, 3)
        lblNet20.TabIndex = 3084
        lblNet20.Text = "X"
        lblNet20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet20.Visible = False
        '
        'lblNet17
        '
        lblNet17.BackColor = System.Drawing.SystemColors.Control
        lblNet17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet17.Location = New System.Drawing.Point(741, 6)
        lblNet17.Name = "lblNet17"
        lblNet17.Size = New System.Drawing.Size(3, 3)
        lblNet17.TabIndex = 3083
        lblNet17.Text = "X"
        lblNet17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet17.Visible = False
        '
        'lblNet19
        '
        lblNet19.BackColor = System.Drawing.SystemColors.Control
        lblNet19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet19.Location = New System.Drawing.Point(829, 6)
        lblNet19.Name = "lblNet19"
        lblNet19.Size = New System.Drawing.Size(3, 3)
        lblNet19.TabIndex = 3082
        lblNet19.Text = "X"
        lblNet19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet19.Visible = False
        '
        'lblNet16
        '
        lblNet16.BackColor = System.Drawing.SystemColors.Control
        lblNet16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet16.Location = New System.Drawing.Point(697, 6)
        lblNet16.Name = "lblNet16"
        lblNet16.Size = New System.Drawing.Size(3, 3)
        lblNet16.TabIndex = 3081
        lblNet16.Text = "X"
        lblNet16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet16.Visible = False
        '
        'lblNet13
        '
        lblNet13.BackColor = System.Drawing.SystemColors.Control
        lblNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet13.Location = New System.Drawing.Point(565, 6)
        lblNet13.Name = "lblNet13"
        lblNet13.Size = New System.Drawing.Size(3, 3)
        lblNet13.TabIndex = 3080
        lblNet13.Text = "X"
        lblNet13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet13.Visible = False
        '
        'lblNet15
        '
        lblNet15.BackColor = System.Drawing.SystemColors.Control
        lblNet15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet15.Location = New System.Drawing.Point(653, 6)
        lblNet15.Name = "lblNet15"
        lblNet15.Size = New System.Drawing.Size(3, 3)
        lblNet15.TabIndex = 3079
        lblNet15.Text = "X"
        lblNet15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet15.Visible = False
        '
        'lblNet12
        '
        lblNet12.BackColor = System.Drawing.SystemColors.Control
        lblNet12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet12.Location = New System.Drawing.Point(521, 6)
        lblNet12.Name = "lblNet12"
        lblNet12.Size = New System.Drawing.Size(3, 3)
        lblNet12.TabIndex = 3078
        lblNet12.Text = "X"
        lblNet12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet12.Visible = False
        '
        'lblNet14
        '
        lblNet14.BackColor = System.Drawing.SystemColors.Control
        lblNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet14.Location = New System.Drawing.Point(609, 6)
        lblNet14.Name = "lblNet14"
        lblNet14.Size = New System.Drawing.Size(3, 3)
        lblNet14.TabIndex = 3077
        lblNet14.Text = "X"
        lblNet14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet14.Visible = False
        '
        'lblNet11
        '
        lblNet11.BackColor = System.Drawing.SystemColors.Control
        lblNet11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet11.Location = New System.Drawing.Point(477, 6)
        lblNet11.Name = "lblNet11"
        lblNet11.Size = New System.Drawing.Size(3, 3)
        lblNet11.TabIndex = 3076
        lblNet11.Text = "X"
        lblNet11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet11.Visible = False
        '
        'lblNet28
        '
        lblNet28.BackColor = System.Drawing.SystemColors.Control
        lblNet28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet28.Location = New System.Drawing.Point(345, 47)
        lblNet28.Name = "lblNet28"
        lblNet28.Size = New System.Drawing.Size(3, 3)
        lblNet28.TabIndex = 3095
        lblNet28.Text = "X"
        lblNet28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet28.Visible = False
        '
        'lblNet30
        '
        lblNet30.BackColor = System.Drawing.SystemColors.Control
        lblNet30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet30.Location = New System.Drawing.Point(433, 47)
        lblNet30.Name = "lblNet30"
        lblNet30.Size = New System.Drawing.Size(3, 3)
        lblNet30.TabIndex = 3094
        lblNet30.Text = "X"
        lblNet30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet30.Visible = False
        '
        'lblNet27
        '
        lblNet27.BackColor = System.Drawing.SystemColors.Control
        lblNet27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet27.Location = New System.Drawing.Point(301, 47)
        lblNet27.Name = "lblNet27"
        lblNet27.Size = New System.Drawing.Size(3, 3)
        lblNet27.TabIndex = 3093
        lblNet27.Text = "X"
        lblNet27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet27.Visible = False
        '
        'lblNet29
        '
        lblNet29.BackColor = System.Drawing.SystemColors.Control
        lblNet29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet29.Location = New System.Drawing.Point(389, 47)
        lblNet29.Name = "lblNet29"
        lblNet29.Size = New System.Drawing.Size(3, 3)
        lblNet29.TabIndex = 3092
        lblNet29.Text = "X"
        lblNet29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet29.Visible = False
        '
        'lblNet26
        '
        lblNet26.BackColor = System.Drawing.SystemColors.Control
        lblNet26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet26.Location = New System.Drawing.Point(257, 47)
        lblNet26.Name = "lblNet26"
        lblNet26.Size = New System.Drawing.Size(3, 3)
        lblNet26.TabIndex = 3091
        lblNet26.Text = "X"
        lblNet26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet26.Visible = False
        '
        'lblNet23
        '
        lblNet23.BackColor = System.Drawing.SystemColors.Control
        lblNet23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet23.Location = New System.Drawing.Point(125, 47)
        lblNet23.Name = "lblNet23"
        lblNet23.Size = New System.Drawing.Size(3, 3)
        lblNet23.TabIndex = 3090
        lblNet23.Text = "X"
        lblNet23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet23.Visible = False
        '
        'lblNet25
        '
        lblNet25.BackColor = System.Drawing.SystemColors.Control
        lblNet25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet25.Location = New System.Drawing.Point(213, 47)
        lblNet25.Name = "lblNet25"
        lblNet25.Size = New System.Drawing.Size(3, 3)
        lblNet25.TabIndex = 3089
        lblNet25.Text = "X"
        lblNet25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet25.Visible = False
        '
        'lblNet22
        '
        lblNet22.BackColor = System.Drawing.SystemColors.Control
        lblNet22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet22.Location = New System.Drawing.Point(81, 47)
        lblNet22.Name = "lblNet22"
        lblNet22.Size = New System.Drawing.Size(3, 3)
        lblNet22.TabIndex = 3088
        lblNet22.Text = "X"
        lblNet22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet22.Visible = False
        '
        'lblNet24
        '
        lblNet24.BackColor = System.Drawing.SystemColors.Control
        lblNet24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet24.Location = New System.Drawing.Point(169, 47)
        lblNet24.Name = "lblNet24"
        lblNet24.Size = New System.Drawing.Size(3, 3)
        lblNet24.TabIndex = 3087
        lblNet24.Text = "X"
        lblNet24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet24.Visible = False
        '
        'lblNet21
        '
        lblNet21.BackColor = System.Drawing.SystemColors.Control
        lblNet21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet21.Location = New System.Drawing.Point(37, 47)
        lblNet21.Name = "lblNet21"
        lblNet21.Size = New System.Drawing.Size(3, 3)
        lblNet21.TabIndex = 3086
        lblNet21.Text = "X"
        lblNet21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet21.Visible = False
        '
        'lblNet38
        '
        lblNet38.BackColor = System.Drawing.SystemColors.Control
        lblNet38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet38.Location = New System.Drawing.Point(785, 47)
        lblNet38.Name = "lblNet38"
        lblNet38.Size = New System.Drawing.Size(3, 3)
        lblNet38.TabIndex = 3105
        lblNet38.Text = "X"
        lblNet38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet38.Visible = False
        '
        'lblNet40
        '
        lblNet40.BackColor = System.Drawing.SystemColors.Control
        lblNet40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet40.Location = New System.Drawing.Point(873, 47)
        lblNet40.Name = "lblNet40"
        lblNet40.Size = New System.Drawing.Size(3, 3)
        lblNet40.TabIndex = 3104
        lblNet40.Text = "X"
        lblNet40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet40.Visible = False
        '
        'lblNet37
        '
        lblNet37.BackColor = System.Drawing.SystemColors.Control
        lblNet37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet37.Location = New System.Drawing.Point(741, 47)
        lblNet37.Name = "lblNet37"
        lblNet37.Size = New System.Drawing.Size(3, 3)
        lblNet37.TabIndex = 3103
        lblNet37.Text = "X"
        lblNet37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet37.Visible = False
        '
        'lblNet39
        '
        lblNet39.BackColor = System.Drawing.SystemColors.Control
        lblNet39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet39.Location = New System.Drawing.Point(829, 47)
        lblNet39.Name = "lblNet39"
        lblNet39.Size = New System.Drawing.Size(3, 3)
        lblNet39.TabIndex = 3102
        lblNet39.Text = "X"
        lblNet39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet39.Visible = False
        '
        'lblNet36
        '
        lblNet36.BackColor = System.Drawing.SystemColors.Control
        lblNet36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet36.Location = New System.Drawing.Point(697, 47)
        lblNet36.Name = "lblNet36"
        lblNet36.Size = New System.Drawing.Size(3, 3)
        lblNet36.TabIndex = 3101
        lblNet36.Text = "X"
        lblNet36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet36.Visible = False
        '
        'lblNet33
        '
        lblNet33.BackColor = System.Drawing.SystemColors.Control
        lblNet33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet33.Location = New System.Drawing.Point(565, 47)
        lblNet33.Name = "lblNet33"
        lblNet33.Size = New System.Drawing.Size(3, 3)
        lblNet33.TabIndex = 3100
        lblNet33.Text = "X"
        lblNet33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet33.Visible = False
        '
        'lblNet35
        '
        lblNet35.BackColor = System.Drawing.SystemColors.Control
        lblNet35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet35.Location = New System.Drawing.Point(653, 47)
        lblNet35.Name = "lblNet35"
        lblNet35.Size = New System.Drawing.Size(3, 3)
        lblNet35.TabIndex = 3099
        lblNet35.Text = "X"
        lblNet35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet35.Visible = False
        '
        'lblNet32
        '
        lblNet32.BackColor = System.Drawing.SystemColors.Control
        lblNet32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet32.Location = New System.Drawing.Point(521, 47)
        lblNet32.Name = "lblNet32"
        lblNet32.Size = New System.Drawing.Size(3, 3)
        lblNet32.TabIndex = 3098
        lblNet32.Text = "X"
        lblNet32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet32.Visible = False
        '
        'lblNet34
        '
        lblNet34.BackColor = System.Drawing.SystemColors.Control
        lblNet34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNet34.Location = New System.Drawing.Point(609, 47)
        lblNet34.Name = "lblNet34"
        lblNet34.Size = New System.Drawing.Size(3, 3)
        lblNet34.TabIndex = 3097
        lblNet34.Text = "X"
        lblNet34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblNet34.Visible = False
        '
        'lblNet31
        '
        lblNet31.BackColor = System.Drawing.SystemColors.Control
        lblNet31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

#End Region

End Class
