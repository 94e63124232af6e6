Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.Button38.BackColor = System.Drawing.SystemColors.Control
        Me.Button38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button38.Enabled = False
        Me.Button38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.Location = New System.Drawing.Point(757, 47)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(3, 3)
        Me.Button38.TabIndex = 339
        Me.Button38.Text = "38"
        Me.ToolTip1.SetToolTip(Me.Button38, "click to open timer")
        Me.Button37.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button37.BackColor = System.Drawing.SystemColors.Control
        Me.Button37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button37.Enabled = False
        Me.Button37.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.Location = New System.Drawing.Point(713, 47)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(3, 3)
        Me.Button37.TabIndex = 338
        Me.Button37.Text = "37"
        Me.ToolTip1.SetToolTip(Me.Button37, "click to open timer")
        Me.Button36.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button36.BackColor = System.Drawing.SystemColors.Control
        Me.Button36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button36.Enabled = False
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(669, 47)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(3, 3)
        Me.Button36.TabIndex = 337
        Me.Button36.Text = "36"
        Me.ToolTip1.SetToolTip(Me.Button36, "click to open timer")
        Me.Button35.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button35.BackColor = System.Drawing.SystemColors.Control
        Me.Button35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button35.Enabled = False
        Me.Button35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Location = New System.Drawing.Point(625, 47)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(3, 3)
        Me.Button35.TabIndex = 336
        Me.Button35.Text = "35"
        Me.ToolTip1.SetToolTip(Me.Button35, "click to open timer")
        Me.Button34.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button34.BackColor = System.Drawing.SystemColors.Control
        Me.Button34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button34.Enabled = False
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(581, 47)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(3, 3)
        Me.Button34.TabIndex = 335
        Me.Button34.Text = "34"
        Me.ToolTip1.SetToolTip(Me.Button34, "click to open timer")
        Me.Button33.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button33.BackColor = System.Drawing.SystemColors.Control
        Me.Button33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button33.Enabled = False
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(537, 47)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(3, 3)
        Me.Button33.TabIndex = 334
        Me.Button33.Text = "33"
        Me.ToolTip1.SetToolTip(Me.Button33, "click to open timer")
        Me.Button32.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button32.BackColor = System.Drawing.SystemColors.Control
        Me.Button32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button32.Enabled = False
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Location = New System.Drawing.Point(493, 47)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(3, 3)
        Me.Button32.TabIndex = 333
        Me.Button32.Text = "32"
        Me.ToolTip1.SetToolTip(Me.Button32, "click to open timer")
        Me.Button50.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button50.BackColor = System.Drawing.SystemColors.Control
        Me.Button50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button50.Enabled = False
        Me.Button50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button50.Location = New System.Drawing.Point(405, 88)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(3, 3)
        Me.Button50.TabIndex = 351
        Me.Button50.Text = "50"
        Me.ToolTip1.SetToolTip(Me.Button50, "click to open timer")
        Me.Button49.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button49.BackColor = System.Drawing.SystemColors.Control
        Me.Button49.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button49.Enabled = False
        Me.Button49.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button49.Location = New System.Drawing.Point(361, 88)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(3, 3)
        Me.Button49.TabIndex = 350
        Me.Button49.Text = "49"
        Me.ToolTip1.SetToolTip(Me.Button49, "click to open timer")
        Me.Button48.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button48.BackColor = System.Drawing.SystemColors.Control
        Me.Button48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button48.Enabled = False
        Me.Button48.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button48.Location = New System.Drawing.Point(317, 88)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(3, 3)
        Me.Button48.TabIndex = 349
        Me.Button48.Text = "48"
        Me.ToolTip1.SetToolTip(Me.Button48, "click to open timer")
        Me.Button47.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button47.BackColor = System.Drawing.SystemColors.Control
        Me.Button47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button47.Enabled = False
        Me.Button47.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button47.Location = New System.Drawing.Point(273, 88)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(3, 3)
        Me.Button47.TabIndex = 348
        Me.Button47.Text = "47"
        Me.ToolTip1.SetToolTip(Me.Button47, "click to open timer")
        Me.Button46.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button46.BackColor = System.Drawing.SystemColors.Control
        Me.Button46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button46.Enabled = False
        Me.Button46.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button46.Location = New System.Drawing.Point(229, 88)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(3, 3)
        Me.Button46.TabIndex = 347
        Me.Button46.Text = "46"
        Me.ToolTip1.SetToolTip(Me.Button46, "click to open timer")
        Me.Button45.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button45.BackColor = System.Drawing.SystemColors.Control
        Me.Button45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button45.Enabled = False
        Me.Button45.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.Location = New System.Drawing.Point(185, 88)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(3, 3)
        Me.Button45.TabIndex = 346
        Me.Button45.Text = "45"
        Me.ToolTip1.SetToolTip(Me.Button45, "click to open timer")
        Me.Button44.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button44.BackColor = System.Drawing.SystemColors.Control
        Me.Button44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button44.Enabled = False
        Me.Button44.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.Location = New System.Drawing.Point(141, 88)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(3, 3)
        Me.Button44.TabIndex = 345
        Me.Button44.Text = "44"
        Me.ToolTip1.SetToolTip(Me.Button44, "click to open timer")
        Me.Button43.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button43.BackColor = System.Drawing.SystemColors.Control
        Me.Button43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button43.Enabled = False
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.Location = New System.Drawing.Point(97, 88)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(3, 3)
        Me.Button43.TabIndex = 344
        Me.Button43.Text = "43"
        Me.ToolTip1.SetToolTip(Me.Button43, "click to open timer")
        Me.Button31.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button31.BackColor = System.Drawing.SystemColors.Control
        Me.Button31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button31.Enabled = False
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(449, 47)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(3, 3)
        Me.Button31.TabIndex = 354
        Me.Button31.Text = "31"
        Me.ToolTip1.SetToolTip(Me.Button31, "click to open timer")
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SpringGreen
        Me.Label1.Location = New System.Drawing.Point(900, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 37)
        Me.Label1.TabIndex = 1602
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Timerunlock.Interval = 1000
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SpringGreen
        Me.Label2.Location = New System.Drawing.Point(900, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 37)
        Me.Label2.TabIndex = 1604
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Timertime.Interval = 1000
        Me.lbllow.Location = New System.Drawing.Point(907, 94)
        Me.lbllow.Name = "lbllow"
        Me.lbllow.Size = New System.Drawing.Size(3, 3)
        Me.lbllow.TabIndex = 1606
        Me.lblhigh.Location = New System.Drawing.Point(996, 109)
        Me.lblhigh.Name = "lblhigh"
        Me.lblhigh.Size = New System.Drawing.Size(3, 3)
        Me.lblhigh.TabIndex = 1607
        Me.lblpromoindex.Location = New System.Drawing.Point(969, 93)
        Me.lblpromoindex.Name = "lblpromoindex"
        Me.lblpromoindex.Size = New System.Drawing.Size(3, 3)
        Me.lblpromoindex.TabIndex = 1609
        Me.lblpromo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblpromo.BackColor = System.Drawing.Color.Black
        Me.lblpromo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpromo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpromo.ForeColor = System.Drawing.Color.SpringGreen
        Me.lblpromo.Location = New System.Drawing.Point(900, 88)
        Me.lblpromo.Name = "lblpromo"
        Me.lblpromo.Size = New System.Drawing.Size(108, 37)
        Me.lblpromo.TabIndex = 1611
        Me.lblpromo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblsingle.Location = New System.Drawing.Point(917, 95)
        Me.lblsingle.Name = "lblsingle"
        Me.lblsingle.Size = New System.Drawing.Size(3, 3)
        Me.lblsingle.TabIndex = 1613
        Me.lblminrental.Location = New System.Drawing.Point(917, 111)
        Me.lblminrental.Name = "lblminrental"
        Me.lblminrental.Size = New System.Drawing.Size(3, 3)
        Me.lblminrental.TabIndex = 1615
        Me.lblGracePeriod.Location = New System.Drawing.Point(992, 94)
        Me.lblGracePeriod.Name = "lblGracePeriod"
        Me.lblGracePeriod.Size = New System.Drawing.Size(3, 3)
        Me.lblGracePeriod.TabIndex = 1616
        Me.Button51.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button51.BackColor = System.Drawing.SystemColors.Control
        Me.Button51.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button51.Enabled = False
        Me.Button51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button51.Location = New System.Drawing.Point(449, 88)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(3, 3)
        Me.Button51.TabIndex = 360
        Me.Button51.Text = "51"
        Me.ToolTip1.SetToolTip(Me.Button51, "click to open timer")
        Me.Button52.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button52.BackColor = System.Drawing.SystemColors.Control
        Me.Button52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button52.Enabled = False
        Me.Button52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button52.Location = New System.Drawing.Point(493, 88)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(3, 3)
        Me.Button52.TabIndex = 364
        Me.Button52.Text = "52"
        Me.ToolTip1.SetToolTip(Me.Button52, "click to open timer")
        Me.Button53.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button53.BackColor = System.Drawing.SystemColors.Control
        Me.Button53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button53.Enabled = False
        Me.Button53.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.Location = New System.Drawing.Point(537, 88)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(3, 3)
        Me.Button53.TabIndex = 357
        Me.Button53.Text = "53"
        Me.ToolTip1.SetToolTip(Me.Button53, "click to open timer")
        Me.Button54.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button54.BackColor = System.Drawing.SystemColors.Control
        Me.Button54.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button54.Enabled = False
        Me.Button54.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button54.Location = New System.Drawing.Point(581, 88)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(3, 3)
        Me.Button54.TabIndex = 361
        Me.Button54.Text = "54"
        Me.ToolTip1.SetToolTip(Me.Button54, "click to open timer")
        Me.Button55.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button55.BackColor = System.Drawing.SystemColors.Control
        Me.Button55.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button55.Enabled = False
        Me.Button55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button55.Location = New System.Drawing.Point(625, 88)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(3, 3)
        Me.Button55.TabIndex = 362
        Me.Button55.Text = "55"
        Me.ToolTip1.SetToolTip(Me.Button55, "click to open timer")
        Me.Button56.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button56.BackColor = System.Drawing.SystemColors.Control
        Me.Button56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button56.Enabled = False
        Me.Button56.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button56.Location = New System.Drawing.Point(669, 88)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(3, 3)
        Me.Button56.TabIndex = 355
        Me.Button56.Text = "56"
        Me.ToolTip1.SetToolTip(Me.Button56, "click to open timer")
        Me.Button57.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button57.BackColor = System.Drawing.SystemColors.Control
        Me.Button57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button57.Enabled = False
        Me.Button57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button57.Location = New System.Drawing.Point(713, 88)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(3, 3)
        Me.Button57.TabIndex = 358
        Me.Button57.Text = "57"
        Me.ToolTip1.SetToolTip(Me.Button57, "click to open timer")
        Me.Button58.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button58.BackColor = System.Drawing.SystemColors.Control
        Me.Button58.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button58.Enabled = False
        Me.Button58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button58.Location = New System.Drawing.Point(757, 88)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(3, 3)
        Me.Button58.TabIndex = 359
        Me.Button58.Text = "58"
        Me.ToolTip1.SetToolTip(Me.Button58, "click to open timer")
        Me.Button59.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button59.BackColor = System.Drawing.SystemColors.Control
        Me.Button59.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button59.Enabled = False
        Me.Button59.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button59.Location = New System.Drawing.Point(801, 88)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(3, 3)
        Me.Button59.TabIndex = 356
        Me.Button59.Text = "59"
        Me.ToolTip1.SetToolTip(Me.Button59, "click to open timer")
        Me.Button60.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button60.BackColor = System.Drawing.SystemColors.Control
        Me.Button60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button60.Enabled = False
        Me.Button60.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button60.Location = New System.Drawing.Point(845, 88)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(3, 3)
        Me.Button60.TabIndex = 363
        Me.Button60.Text = "60"
        Me.ToolTip1.SetToolTip(Me.Button60, "click to open timer")
        Me.Button61.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button61.BackColor = System.Drawing.SystemColors.Control
        Me.Button61.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button61.Enabled = False
        Me.Button61.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button61.Location = New System.Drawing.Point(9, 129)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(3, 3)
        Me.Button61.TabIndex = 380
        Me.Button61.Text = "61"
        Me.ToolTip1.SetToolTip(Me.Button61, "click to open timer")
        Me.Button62.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button62.BackColor = System.Drawing.SystemColors.Control
        Me.Button62.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button62.Enabled = False
        Me.Button62.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button62.Location = New System.Drawing.Point(53, 129)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(3, 3)
        Me.Button62.TabIndex = 384
        Me.Button62.Text = "62"
        Me.ToolTip1.SetToolTip(Me.Button62, "click to open timer")
        Me.Button63.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button63.BackColor = System.Drawing.SystemColors.Control
        Me.Button63.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button63.Enabled = False
        Me.Button63.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button63.Location = New System.Drawing.Point(97, 129)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(3, 3)
        Me.Button63.TabIndex = 377
        Me.Button63.Text = "63"
        Me.ToolTip1.SetToolTip(Me.Button63, "click to open timer")
        Me.Button64.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button64.BackColor = System.Drawing.SystemColors.Control
        Me.Button64.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button64.Enabled = False
        Me.Button64.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button64.Location = New System.Drawing.Point(141, 129)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(3, 3)
        Me.Button64.TabIndex = 381
        Me.Button64.Text = "64"
        Me.ToolTip1.SetToolTip(Me.Button64, "click to open timer")
        Me.Button65.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button65.BackColor = System.Drawing.SystemColors.Control
        Me.Button65.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button65.Enabled = False
        Me.Button65.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button65.Location = New System.Drawing.Point(185, 129)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(3, 3)
        Me.Button65.TabIndex = 382
        Me.Button65.Text = "65"
        Me.ToolTip1.SetToolTip(Me.Button65, "click to open timer")
        Me.Button66.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button66.BackColor = System.Drawing.SystemColors.Control
        Me.Button66.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button66.Enabled = False
        Me.Button66.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button66.Location = New System.Drawing.Point(229, 129)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(3, 3)
        Me.Button66.TabIndex = 375
        Me.Button66.Text = "66"
        Me.ToolTip1.SetToolTip(Me.Button66, "click to open timer")
        Me.Button67.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button67.BackColor = System.Drawing.SystemColors.Control
        Me.Button67.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button67.Enabled = False
        Me.Button67.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button67.Location = New System.Drawing.Point(273, 129)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(3, 3)
        Me.Button67.TabIndex = 378
        Me.Button67.Text = "67"
        Me.ToolTip1.SetToolTip(Me.Button67, "click to open timer")
        Me.Button68.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button68.BackColor = System.Drawing.SystemColors.Control
        Me.Button68.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button68.Enabled = False
        Me.Button68.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button68.Location = New System.Drawing.Point(317, 129)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(3, 3)
        Me.Button68.TabIndex = 379
        Me.Button68.Text = "68"
        Me.ToolTip1.SetToolTip(Me.Button68, "click to open timer")
        Me.Button69.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button69.BackColor = System.Drawing.SystemColors.Control
        Me.Button69.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button69.Enabled = False
        Me.Button69.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button69.Location = New System.Drawing.Point(361, 129)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(3, 3)
        Me.Button69.TabIndex = 376
        Me.Button69.Text = "69"
        Me.ToolTip1.SetToolTip(Me.Button69, "click to open timer")
        Me.Button70.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button70.BackColor = System.Drawing.SystemColors.Control
        Me.Button70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button70.Enabled = False
        Me.Button70.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button70.Location = New System.Drawing.Point(405, 129)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(3, 3)
        Me.Button70.TabIndex = 383
        Me.Button70.Text = "70"
        Me.ToolTip1.SetToolTip(Me.Button70, "click to open timer")
        Me.Button71.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button71.BackColor = System.Drawing.SystemColors.Control
        Me.Button71.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button71.Enabled = False
        Me.Button71.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button71.Location = New System.Drawing.Point(449, 129)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(3, 3)
        Me.Button71.TabIndex = 390
        Me.Button71.Text = "71"
        Me.ToolTip1.SetToolTip(Me.Button71, "click to open timer")
        Me.Button72.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button72.BackColor = System.Drawing.SystemColors.Control
        Me.Button72.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button72.Enabled = False
        Me.Button72.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button72.Location = New System.Drawing.Point(493, 129)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(3, 3)
        Me.Button72.TabIndex = 394
        Me.Button72.Text = "72"
        Me.ToolTip1.SetToolTip(Me.Button72, "click to open timer")
        Me.Button73.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button73.BackColor = System.Drawing.SystemColors.Control
        Me.Button73.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button73.Enabled = False
        Me.Button73.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button73.Location = New System.Drawing.Point(537, 129)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(3, 3)
        Me.Button73.TabIndex = 387
        Me.Button73.Text = "73"
        Me.ToolTip1.SetToolTip(Me.Button73, "click to open timer")
        Me.Button74.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button74.BackColor = System.Drawing.SystemColors.Control
        Me.Button74.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button74.Enabled = False
        Me.Button74.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button74.Location = New System.Drawing.Point(581, 129)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(3, 3)
        Me.Button74.TabIndex = 391
        Me.Button74.Text = "74"
        Me.ToolTip1.SetToolTip(Me.Button74, "click to open timer")
        Me.Button75.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button75.BackColor = System.Drawing.SystemColors.Control
        Me.Button75.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button75.Enabled = False
        Me.Button75.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button75.Location = New System.Drawing.Point(625, 129)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(3, 3)
        Me.Button75.TabIndex = 392
        Me.Button75.Text = "75"
        Me.ToolTip1.SetToolTip(Me.Button75, "click to open timer")
        Me.Button76.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button76.BackColor = System.Drawing.SystemColors.Control
        Me.Button76.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button76.Enabled = False
        Me.Button76.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button76.Location = New System.Drawing.Point(669, 129)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(3, 3)
        Me.Button76.TabIndex = 385
        Me.Button76.Text = "76"
        Me.ToolTip1.SetToolTip(Me.Button76, "click to open timer")
        Me.Button77.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button77.BackColor = System.Drawing.SystemColors.Control
        Me.Button77.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button77.Enabled = False
        Me.Button77.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button77.Location = New System.Drawing.Point(713, 129)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(3, 3)
        Me.Button77.TabIndex = 388
        Me.Button77.Text = "77"
        Me.ToolTip1.SetToolTip(Me.Button77, "click to open timer")
        Me.Button78.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button78.BackColor = System.Drawing.SystemColors.Control
        Me.Button78.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button78.Enabled = False
        Me.Button78.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button78.Location = New System.Drawing.Point(757, 129)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(3, 3)
        Me.Button78.TabIndex = 389
        Me.Button78.Text = "78"
        Me.ToolTip1.SetToolTip(Me.Button78, "click to open timer")
        Me.Button79.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button79.BackColor = System.Drawing.SystemColors.Control
        Me.Button79.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button79.Enabled = False
        Me.Button79.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button79.Location = New System.Drawing.Point(801, 129)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(3, 3)
        Me.Button79.TabIndex = 386
        Me.Button79.Text = "79"
        Me.ToolTip1.SetToolTip(Me.Button79, "click to open timer")
        Me.Button80.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button80.BackColor = System.Drawing.SystemColors.Control
        Me.Button80.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button80.Enabled = False
        Me.Button80.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button80.Location = New System.Drawing.Point(845, 129)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(3, 3)
        Me.Button80.TabIndex = 393
        Me.Button80.Text = "80"
        Me.ToolTip1.SetToolTip(Me.Button80, "click to open timer")
        Me.Button81.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button81.BackColor = System.Drawing.SystemColors.Control
        Me.Button81.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button81.Enabled = False
        Me.Button81.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button81.Location = New System.Drawing.Point(9, 170)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(3, 3)
        Me.Button81.TabIndex = 410
        Me.Button81.Text = "81"
        Me.ToolTip1.SetToolTip(Me.Button81, "click to open timer")
        Me.Button82.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button82.BackColor = System.Drawing.SystemColors.Control
        Me.Button82.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button82.Enabled = False
        Me.Button82.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button82.Location = New System.Drawing.Point(53, 170)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(3, 3)
        Me.Button82.TabIndex = 414
        Me.Button82.Text = "82"
        Me.ToolTip1.SetToolTip(Me.Button82, "click to open timer")
        Me.Button83.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button83.BackColor = System.Drawing.SystemColors.Control
        Me.Button83.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button83.Enabled = False
        Me.Button83.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button83.Location = New System.Drawing.Point(97, 170)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(3, 3)
        Me.Button83.TabIndex = 407
        Me.Button83.Text = "83"
        Me.ToolTip1.SetToolTip(Me.Button83, "click to open timer")
        Me.Button84.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button84.BackColor = System.Drawing.SystemColors.Control
    End Sub
#End Region
End Class
