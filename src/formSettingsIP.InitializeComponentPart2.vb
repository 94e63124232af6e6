Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Net.Sockets
Imports System.EventArgs
Imports System.Data.SqlClient
Partial Public Class formSettingsIP
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer.  
		'Do not modify it using the code editor.
        Me.txtIp16.MaxLength = 15
        Me.txtIp16.Name = "txtIp16"
        Me.txtIp16.Size = New System.Drawing.Size(90, 20)
        Me.txtIp16.TabIndex = 74
        Me.txtIp16.Text = ""
        Me.txtIp16.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp16, "Enter IP address of Client computer")
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(253, 237)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(75, 20)
        Me.Label31.TabIndex = 73
        Me.Label31.Text = "Computer 16"
        Me.Label31.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp45.Enabled = False
        Me.txtIp45.Location = New System.Drawing.Point(831, 209)
        Me.txtIp45.MaxLength = 15
        Me.txtIp45.Name = "txtIp45"
        Me.txtIp45.Size = New System.Drawing.Size(90, 20)
        Me.txtIp45.TabIndex = 132
        Me.txtIp45.Text = ""
        Me.txtIp45.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp45, "Enter IP address of Client computer")
        Me.txtIp44.Enabled = False
        Me.txtIp44.Location = New System.Drawing.Point(831, 181)
        Me.txtIp44.MaxLength = 15
        Me.txtIp44.Name = "txtIp44"
        Me.txtIp44.Size = New System.Drawing.Size(90, 20)
        Me.txtIp44.TabIndex = 131
        Me.txtIp44.Text = ""
        Me.txtIp44.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp44, "Enter IP address of Client computer")
        Me.txtIp43.Enabled = False
        Me.txtIp43.Location = New System.Drawing.Point(831, 153)
        Me.txtIp43.MaxLength = 15
        Me.txtIp43.Name = "txtIp43"
        Me.txtIp43.Size = New System.Drawing.Size(90, 20)
        Me.txtIp43.TabIndex = 130
        Me.txtIp43.Text = ""
        Me.txtIp43.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp43, "Enter IP address of Client computer")
        Me.txtIp42.Enabled = False
        Me.txtIp42.Location = New System.Drawing.Point(830, 125)
        Me.txtIp42.MaxLength = 15
        Me.txtIp42.Name = "txtIp42"
        Me.txtIp42.Size = New System.Drawing.Size(90, 20)
        Me.txtIp42.TabIndex = 129
        Me.txtIp42.Text = ""
        Me.txtIp42.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp42, "Enter IP address of Client computer")
        Me.txtIp41.Enabled = False
        Me.txtIp41.Location = New System.Drawing.Point(830, 97)
        Me.txtIp41.MaxLength = 15
        Me.txtIp41.Name = "txtIp41"
        Me.txtIp41.Size = New System.Drawing.Size(90, 20)
        Me.txtIp41.TabIndex = 128
        Me.txtIp41.Text = ""
        Me.txtIp41.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp41, "Enter IP address of Client computer")
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(748, 209)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(75, 20)
        Me.Label32.TabIndex = 127
        Me.Label32.Text = "Computer 45"
        Me.Label32.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(748, 181)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 20)
        Me.Label33.TabIndex = 126
        Me.Label33.Text = "Computer 44"
        Me.Label33.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(748, 153)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 20)
        Me.Label34.TabIndex = 125
        Me.Label34.Text = "Computer 43"
        Me.Label34.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(748, 125)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(75, 20)
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "Computer 42"
        Me.Label35.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(748, 97)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(75, 20)
        Me.Label36.TabIndex = 123
        Me.Label36.Text = "Computer 41"
        Me.Label36.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp40.Enabled = False
        Me.txtIp40.Location = New System.Drawing.Point(584, 489)
        Me.txtIp40.MaxLength = 15
        Me.txtIp40.Name = "txtIp40"
        Me.txtIp40.Size = New System.Drawing.Size(90, 20)
        Me.txtIp40.TabIndex = 122
        Me.txtIp40.Text = ""
        Me.txtIp40.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp40, "Enter IP address of Client computer")
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(501, 489)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(75, 20)
        Me.Label37.TabIndex = 121
        Me.Label37.Text = "Computer 40"
        Me.Label37.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp39.Enabled = False
        Me.txtIp39.Location = New System.Drawing.Point(584, 461)
        Me.txtIp39.MaxLength = 15
        Me.txtIp39.Name = "txtIp39"
        Me.txtIp39.Size = New System.Drawing.Size(90, 20)
        Me.txtIp39.TabIndex = 120
        Me.txtIp39.Text = ""
        Me.txtIp39.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp39, "Enter IP address of Client computer")
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(501, 461)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(75, 20)
        Me.Label38.TabIndex = 119
        Me.Label38.Text = "Computer 39"
        Me.Label38.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp38.Enabled = False
        Me.txtIp38.Location = New System.Drawing.Point(584, 433)
        Me.txtIp38.MaxLength = 15
        Me.txtIp38.Name = "txtIp38"
        Me.txtIp38.Size = New System.Drawing.Size(90, 20)
        Me.txtIp38.TabIndex = 118
        Me.txtIp38.Text = ""
        Me.txtIp38.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp38, "Enter IP address of Client computer")
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(501, 433)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(75, 20)
        Me.Label39.TabIndex = 117
        Me.Label39.Text = "Computer 38"
        Me.Label39.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp37.Enabled = False
        Me.txtIp37.Location = New System.Drawing.Point(584, 405)
        Me.txtIp37.MaxLength = 15
        Me.txtIp37.Name = "txtIp37"
        Me.txtIp37.Size = New System.Drawing.Size(90, 20)
        Me.txtIp37.TabIndex = 116
        Me.txtIp37.Text = ""
        Me.txtIp37.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp37, "Enter IP address of Client computer")
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(501, 405)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(75, 20)
        Me.Label40.TabIndex = 115
        Me.Label40.Text = "Computer 37"
        Me.Label40.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp36.Enabled = False
        Me.txtIp36.Location = New System.Drawing.Point(584, 377)
        Me.txtIp36.MaxLength = 15
        Me.txtIp36.Name = "txtIp36"
        Me.txtIp36.Size = New System.Drawing.Size(90, 20)
        Me.txtIp36.TabIndex = 114
        Me.txtIp36.Text = ""
        Me.txtIp36.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp36, "Enter IP address of Client computer")
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(501, 377)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(75, 20)
        Me.Label41.TabIndex = 113
        Me.Label41.Text = "Computer 36"
        Me.Label41.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp35.Enabled = False
        Me.txtIp35.Location = New System.Drawing.Point(584, 349)
        Me.txtIp35.MaxLength = 15
        Me.txtIp35.Name = "txtIp35"
        Me.txtIp35.Size = New System.Drawing.Size(90, 20)
        Me.txtIp35.TabIndex = 112
        Me.txtIp35.Text = ""
        Me.txtIp35.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp35, "Enter IP address of Client computer")
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(501, 349)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 20)
        Me.Label42.TabIndex = 111
        Me.Label42.Text = "Computer 35"
        Me.Label42.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp34.Enabled = False
        Me.txtIp34.Location = New System.Drawing.Point(584, 321)
        Me.txtIp34.MaxLength = 15
        Me.txtIp34.Name = "txtIp34"
        Me.txtIp34.Size = New System.Drawing.Size(90, 20)
        Me.txtIp34.TabIndex = 110
        Me.txtIp34.Text = ""
        Me.txtIp34.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp34, "Enter IP address of Client computer")
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(501, 321)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(75, 20)
        Me.Label43.TabIndex = 109
        Me.Label43.Text = "Computer 34"
        Me.Label43.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp33.Enabled = False
        Me.txtIp33.Location = New System.Drawing.Point(584, 293)
        Me.txtIp33.MaxLength = 15
        Me.txtIp33.Name = "txtIp33"
        Me.txtIp33.Size = New System.Drawing.Size(90, 20)
        Me.txtIp33.TabIndex = 108
        Me.txtIp33.Text = ""
        Me.txtIp33.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp33, "Enter IP address of Client computer")
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(501, 293)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 20)
        Me.Label44.TabIndex = 107
        Me.Label44.Text = "Computer 33"
        Me.Label44.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp32.Enabled = False
        Me.txtIp32.Location = New System.Drawing.Point(584, 265)
        Me.txtIp32.MaxLength = 15
        Me.txtIp32.Name = "txtIp32"
        Me.txtIp32.Size = New System.Drawing.Size(90, 20)
        Me.txtIp32.TabIndex = 106
        Me.txtIp32.Text = ""
        Me.txtIp32.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp32, "Enter IP address of Client computer")
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Location = New System.Drawing.Point(501, 265)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(75, 20)
        Me.Label45.TabIndex = 105
        Me.Label45.Text = "Computer 32"
        Me.Label45.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp31.Enabled = False
        Me.txtIp31.Location = New System.Drawing.Point(584, 237)
        Me.txtIp31.MaxLength = 15
        Me.txtIp31.Name = "txtIp31"
        Me.txtIp31.Size = New System.Drawing.Size(90, 20)
        Me.txtIp31.TabIndex = 104
        Me.txtIp31.Text = ""
        Me.txtIp31.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp31, "Enter IP address of Client computer")
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Location = New System.Drawing.Point(501, 237)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(75, 20)
        Me.Label46.TabIndex = 103
        Me.Label46.Text = "Computer 31"
        Me.Label46.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp50.Enabled = False
        Me.txtIp50.Location = New System.Drawing.Point(831, 349)
        Me.txtIp50.MaxLength = 15
        Me.txtIp50.Name = "txtIp50"
        Me.txtIp50.Size = New System.Drawing.Size(90, 20)
        Me.txtIp50.TabIndex = 142
        Me.txtIp50.Text = ""
        Me.txtIp50.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp50, "Enter IP address of Client computer")
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Location = New System.Drawing.Point(748, 349)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(75, 20)
        Me.Label57.TabIndex = 141
        Me.Label57.Text = "Computer 50"
        Me.Label57.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp49.Enabled = False
        Me.txtIp49.Location = New System.Drawing.Point(831, 321)
        Me.txtIp49.MaxLength = 15
        Me.txtIp49.Name = "txtIp49"
        Me.txtIp49.Size = New System.Drawing.Size(90, 20)
        Me.txtIp49.TabIndex = 140
        Me.txtIp49.Text = ""
        Me.txtIp49.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp49, "Enter IP address of Client computer")
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Location = New System.Drawing.Point(748, 321)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(75, 20)
        Me.Label58.TabIndex = 139
        Me.Label58.Text = "Computer 49"
        Me.Label58.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp48.Enabled = False
        Me.txtIp48.Location = New System.Drawing.Point(831, 293)
        Me.txtIp48.MaxLength = 15
        Me.txtIp48.Name = "txtIp48"
        Me.txtIp48.Size = New System.Drawing.Size(90, 20)
        Me.txtIp48.TabIndex = 138
        Me.txtIp48.Text = ""
        Me.txtIp48.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp48, "Enter IP address of Client computer")
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Location = New System.Drawing.Point(748, 293)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(75, 20)
        Me.Label59.TabIndex = 137
        Me.Label59.Text = "Computer 48"
        Me.Label59.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp47.Enabled = False
        Me.txtIp47.Location = New System.Drawing.Point(831, 265)
        Me.txtIp47.MaxLength = 15
        Me.txtIp47.Name = "txtIp47"
        Me.txtIp47.Size = New System.Drawing.Size(90, 20)
        Me.txtIp47.TabIndex = 136
        Me.txtIp47.Text = ""
        Me.txtIp47.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp47, "Enter IP address of Client computer")
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Location = New System.Drawing.Point(748, 265)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(75, 20)
        Me.Label60.TabIndex = 135
        Me.Label60.Text = "Computer 47"
        Me.Label60.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtIp46.Enabled = False
        Me.txtIp46.Location = New System.Drawing.Point(831, 237)
        Me.txtIp46.MaxLength = 15
        Me.txtIp46.Name = "txtIp46"
        Me.txtIp46.Size = New System.Drawing.Size(90, 20)
        Me.txtIp46.TabIndex = 134
        Me.txtIp46.Text = ""
        Me.txtIp46.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp46, "Enter IP address of Client computer")
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Location = New System.Drawing.Point(748, 237)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(75, 20)
        Me.Label61.TabIndex = 133
        Me.Label61.Text = "Computer 46"
        Me.Label61.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Location = New System.Drawing.Point(335, 57)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(90, 30)
        Me.Label62.TabIndex = 164
        Me.Label62.Text = "Computer IP Address"
        Me.Label62.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Location = New System.Drawing.Point(465, 673)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 23)
        Me.btnSave.TabIndex = 147
        Me.btnSave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.btnSave, "click to close this settings form")
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Location = New System.Drawing.Point(748, 428)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(109, 20)
        Me.Label47.TabIndex = 169
        Me.Label47.Text = "Server IP Address"
        Me.Label47.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtptbroadcast.Enabled = False
        Me.txtptbroadcast.Location = New System.Drawing.Point(866, 457)
        Me.txtptbroadcast.MaxLength = 5
        Me.txtptbroadcast.Name = "txtptbroadcast"
        Me.txtptbroadcast.Size = New System.Drawing.Size(38, 20)
        Me.txtptbroadcast.TabIndex = 145
        Me.txtptbroadcast.Text = "10000"
        Me.txtptbroadcast.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Location = New System.Drawing.Point(748, 457)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(109, 20)
        Me.Label49.TabIndex = 173
        Me.Label49.Text = "Broadcast Port"
        Me.Label49.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtnc.Location = New System.Drawing.Point(116, 38)
        Me.txtnc.MaxLength = 3
        Me.txtnc.Name = "txtnc"
        Me.txtnc.Size = New System.Drawing.Size(90, 20)
        Me.txtnc.TabIndex = 0
        Me.txtnc.Text = ""
        Me.txtnc.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtnc, "Enter number of client computers")
        Me.lblClientNumbers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientNumbers.Location = New System.Drawing.Point(32, 37)
        Me.lblClientNumbers.Name = "lblClientNumbers"
        Me.lblClientNumbers.Size = New System.Drawing.Size(75, 20)
        Me.lblClientNumbers.TabIndex = 175
        Me.lblClientNumbers.Text = "No. of Clients"
        Me.lblClientNumbers.TextAlign = CType(ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment)
        Me.txtipserver.Enabled = False
        Me.txtipserver.Location = New System.Drawing.Point(866, 428)
        Me.txtipserver.MaxLength = 15
        Me.txtipserver.Name = "txtipserver"
        Me.txtipserver.TabIndex = 144
        Me.txtipserver.Text = ""
        Me.txtipserver.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtipserver, "Enter IP address of Server computer")
        Me.txtIp60.Enabled = False
        Me.txtIp60.Location = New System.Drawing.Point(87, 349)
        Me.txtIp60.MaxLength = 15
        Me.txtIp60.Name = "txtIp60"
        Me.txtIp60.Size = New System.Drawing.Size(90, 20)
        Me.txtIp60.TabIndex = 61
        Me.txtIp60.Text = ""
        Me.txtIp60.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp60, "Enter IP address of Client computer")
        Me.txtIp59.Enabled = False
        Me.txtIp59.Location = New System.Drawing.Point(87, 321)
        Me.txtIp59.MaxLength = 15
        Me.txtIp59.Name = "txtIp59"
        Me.txtIp59.Size = New System.Drawing.Size(90, 20)
        Me.txtIp59.TabIndex = 59
        Me.txtIp59.Text = ""
        Me.txtIp59.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp59, "Enter IP address of Client computer")
        Me.txtIp58.Enabled = False
        Me.txtIp58.Location = New System.Drawing.Point(87, 293)
        Me.txtIp58.MaxLength = 15
        Me.txtIp58.Name = "txtIp58"
        Me.txtIp58.Size = New System.Drawing.Size(90, 20)
        Me.txtIp58.TabIndex = 57
        Me.txtIp58.Text = ""
        Me.txtIp58.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp58, "Enter IP address of Client computer")
        Me.txtIp57.Enabled = False
        Me.txtIp57.Location = New System.Drawing.Point(87, 265)
        Me.txtIp57.MaxLength = 15
        Me.txtIp57.Name = "txtIp57"
        Me.txtIp57.Size = New System.Drawing.Size(90, 20)
        Me.txtIp57.TabIndex = 55
        Me.txtIp57.Text = ""
        Me.txtIp57.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp57, "Enter IP address of Client computer")
        Me.txtIp56.Enabled = False
        Me.txtIp56.Location = New System.Drawing.Point(87, 237)
        Me.txtIp56.MaxLength = 15
        Me.txtIp56.Name = "txtIp56"
        Me.txtIp56.Size = New System.Drawing.Size(90, 20)
        Me.txtIp56.TabIndex = 53
        Me.txtIp56.Text = ""
        Me.txtIp56.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp56, "Enter IP address of Client computer")
        Me.txtIp55.Enabled = False
        Me.txtIp55.Location = New System.Drawing.Point(87, 208)
        Me.txtIp55.MaxLength = 15
        Me.txtIp55.Name = "txtIp55"
        Me.txtIp55.Size = New System.Drawing.Size(90, 20)
        Me.txtIp55.TabIndex = 51
        Me.txtIp55.Text = ""
        Me.txtIp55.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp55, "Enter IP address of Client computer")
        Me.txtIp54.Enabled = False
        Me.txtIp54.Location = New System.Drawing.Point(87, 180)
        Me.txtIp54.MaxLength = 15
        Me.txtIp54.Name = "txtIp54"
        Me.txtIp54.Size = New System.Drawing.Size(90, 20)
        Me.txtIp54.TabIndex = 49
        Me.txtIp54.Text = ""
        Me.txtIp54.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp54, "Enter IP address of Client computer")
        Me.txtIp70.Enabled = False
        Me.txtIp70.Location = New System.Drawing.Point(335, 350)
        Me.txtIp70.MaxLength = 15
        Me.txtIp70.Name = "txtIp70"
        Me.txtIp70.Size = New System.Drawing.Size(90, 20)
        Me.txtIp70.TabIndex = 82
        Me.txtIp70.Text = ""
        Me.txtIp70.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp70, "Enter IP address of Client computer")
        Me.txtIp53.Enabled = False
        Me.txtIp53.Location = New System.Drawing.Point(87, 152)
        Me.txtIp53.MaxLength = 15
        Me.txtIp53.Name = "txtIp53"
        Me.txtIp53.Size = New System.Drawing.Size(90, 20)
        Me.txtIp53.TabIndex = 47
        Me.txtIp53.Text = ""
        Me.txtIp53.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp53, "Enter IP address of Client computer")
        Me.txtIp52.Enabled = False
        Me.txtIp52.Location = New System.Drawing.Point(87, 122)
        Me.txtIp52.MaxLength = 15
        Me.txtIp52.Name = "txtIp52"
        Me.txtIp52.Size = New System.Drawing.Size(90, 20)
        Me.txtIp52.TabIndex = 45
        Me.txtIp52.Text = ""
        Me.txtIp52.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp52, "Enter IP address of Client computer")
        Me.txtIp51.Enabled = False
        Me.txtIp51.Location = New System.Drawing.Point(87, 93)
        Me.txtIp51.MaxLength = 15
        Me.txtIp51.Name = "txtIp51"
        Me.txtIp51.Size = New System.Drawing.Size(90, 20)
        Me.txtIp51.TabIndex = 43
        Me.txtIp51.Text = ""
        Me.txtIp51.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp51, "Enter IP address of Client computer")
        Me.txtIp97.Enabled = False
        Me.txtIp97.Location = New System.Drawing.Point(830, 266)
        Me.txtIp97.MaxLength = 15
        Me.txtIp97.Name = "txtIp97"
        Me.txtIp97.Size = New System.Drawing.Size(90, 20)
        Me.txtIp97.TabIndex = 136
        Me.txtIp97.Text = ""
        Me.txtIp97.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp97, "Enter IP address of Client computer")
        Me.txtIp65.Enabled = False
        Me.txtIp65.Location = New System.Drawing.Point(335, 209)
        Me.txtIp65.MaxLength = 15
        Me.txtIp65.Name = "txtIp65"
        Me.txtIp65.Size = New System.Drawing.Size(90, 20)
        Me.txtIp65.TabIndex = 72
        Me.txtIp65.Text = ""
        Me.txtIp65.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp65, "Enter IP address of Client computer")
        Me.txtIp64.Enabled = False
        Me.txtIp64.Location = New System.Drawing.Point(335, 181)
        Me.txtIp64.MaxLength = 15
        Me.txtIp64.Name = "txtIp64"
        Me.txtIp64.Size = New System.Drawing.Size(90, 20)
        Me.txtIp64.TabIndex = 71
        Me.txtIp64.Text = ""
        Me.txtIp64.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp64, "Enter IP address of Client computer")
        Me.txtIp63.Enabled = False
        Me.txtIp63.Location = New System.Drawing.Point(335, 153)
        Me.txtIp63.MaxLength = 15
        Me.txtIp63.Name = "txtIp63"
        Me.txtIp63.Size = New System.Drawing.Size(90, 20)
        Me.txtIp63.TabIndex = 70
        Me.txtIp63.Text = ""
        Me.txtIp63.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp63, "Enter IP address of Client computer")
        Me.txtIp72.Enabled = False
        Me.txtIp72.Location = New System.Drawing.Point(335, 406)
        Me.txtIp72.MaxLength = 15
        Me.txtIp72.Name = "txtIp72"
        Me.txtIp72.Size = New System.Drawing.Size(90, 20)
        Me.txtIp72.TabIndex = 86
        Me.txtIp72.Text = ""
        Me.txtIp72.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp72, "Enter IP address of Client computer")
        Me.txtIp62.Enabled = False
        Me.txtIp62.Location = New System.Drawing.Point(335, 122)
        Me.txtIp62.MaxLength = 15
        Me.txtIp62.Name = "txtIp62"
        Me.txtIp62.Size = New System.Drawing.Size(90, 20)
        Me.txtIp62.TabIndex = 69
        Me.txtIp62.Text = ""
        Me.txtIp62.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp62, "Enter IP address of Client computer")
        Me.txtIp61.Enabled = False
        Me.txtIp61.Location = New System.Drawing.Point(335, 94)
        Me.txtIp61.MaxLength = 15
        Me.txtIp61.Name = "txtIp61"
        Me.txtIp61.Size = New System.Drawing.Size(90, 20)
        Me.txtIp61.TabIndex = 68
        Me.txtIp61.Text = ""
        Me.txtIp61.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp61, "Enter IP address of Client computer")
        Me.txtIp80.Enabled = False
        Me.txtIp80.Location = New System.Drawing.Point(583, 211)
        Me.txtIp80.MaxLength = 15
        Me.txtIp80.Name = "txtIp80"
        Me.txtIp80.Size = New System.Drawing.Size(90, 20)
        Me.txtIp80.TabIndex = 102
        Me.txtIp80.Text = ""
        Me.txtIp80.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp80, "Enter IP address of Client computer")
        Me.txtIp73.Enabled = False
        Me.txtIp73.Location = New System.Drawing.Point(335, 434)
        Me.txtIp73.MaxLength = 15
        Me.txtIp73.Name = "txtIp73"
        Me.txtIp73.Size = New System.Drawing.Size(90, 20)
        Me.txtIp73.TabIndex = 88
        Me.txtIp73.Text = ""
        Me.txtIp73.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp73, "Enter IP address of Client computer")
        Me.txtIp79.Enabled = False
        Me.txtIp79.Location = New System.Drawing.Point(583, 183)
        Me.txtIp79.MaxLength = 15
        Me.txtIp79.Name = "txtIp79"
        Me.txtIp79.Size = New System.Drawing.Size(90, 20)
        Me.txtIp79.TabIndex = 101
        Me.txtIp79.Text = ""
        Me.txtIp79.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp79, "Enter IP address of Client computer")
        Me.txtIp78.Enabled = False
        Me.txtIp78.Location = New System.Drawing.Point(583, 155)
        Me.txtIp78.MaxLength = 15
        Me.txtIp78.Name = "txtIp78"
        Me.txtIp78.Size = New System.Drawing.Size(90, 20)
        Me.txtIp78.TabIndex = 100
        Me.txtIp78.Text = ""
        Me.txtIp78.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp78, "Enter IP address of Client computer")
        Me.txtIp77.Enabled = False
        Me.txtIp77.Location = New System.Drawing.Point(583, 126)
        Me.txtIp77.MaxLength = 15
        Me.txtIp77.Name = "txtIp77"
        Me.txtIp77.Size = New System.Drawing.Size(90, 20)
        Me.txtIp77.TabIndex = 99
        Me.txtIp77.Text = ""
        Me.txtIp77.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp77, "Enter IP address of Client computer")
        Me.txtIp76.Enabled = False
        Me.txtIp76.Location = New System.Drawing.Point(583, 98)
        Me.txtIp76.MaxLength = 15
        Me.txtIp76.Name = "txtIp76"
        Me.txtIp76.Size = New System.Drawing.Size(90, 20)
        Me.txtIp76.TabIndex = 98
        Me.txtIp76.Text = ""
        Me.txtIp76.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp76, "Enter IP address of Client computer")
        Me.txtIp71.Enabled = False
        Me.txtIp71.Location = New System.Drawing.Point(335, 378)
        Me.txtIp71.MaxLength = 15
        Me.txtIp71.Name = "txtIp71"
        Me.txtIp71.Size = New System.Drawing.Size(90, 20)
        Me.txtIp71.TabIndex = 84
        Me.txtIp71.Text = ""
        Me.txtIp71.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp71, "Enter IP address of Client computer")
        Me.txtIp75.Enabled = False
        Me.txtIp75.Location = New System.Drawing.Point(335, 490)
        Me.txtIp75.MaxLength = 15
        Me.txtIp75.Name = "txtIp75"
        Me.txtIp75.Size = New System.Drawing.Size(90, 20)
        Me.txtIp75.TabIndex = 92
        Me.txtIp75.Text = ""
        Me.txtIp75.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp75, "Enter IP address of Client computer")
        Me.txtIp69.Enabled = False
        Me.txtIp69.Location = New System.Drawing.Point(335, 322)
        Me.txtIp69.MaxLength = 15
        Me.txtIp69.Name = "txtIp69"
        Me.txtIp69.Size = New System.Drawing.Size(90, 20)
        Me.txtIp69.TabIndex = 80
        Me.txtIp69.Text = ""
        Me.txtIp69.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp69, "Enter IP address of Client computer")
        Me.txtIp74.Enabled = False
        Me.txtIp74.Location = New System.Drawing.Point(335, 462)
        Me.txtIp74.MaxLength = 15
        Me.txtIp74.Name = "txtIp74"
        Me.txtIp74.Size = New System.Drawing.Size(90, 20)
        Me.txtIp74.TabIndex = 90
        Me.txtIp74.Text = ""
        Me.txtIp74.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp74, "Enter IP address of Client computer")
        Me.txtIp68.Enabled = False
        Me.txtIp68.Location = New System.Drawing.Point(335, 294)
        Me.txtIp68.MaxLength = 15
        Me.txtIp68.Name = "txtIp68"
        Me.txtIp68.Size = New System.Drawing.Size(90, 20)
        Me.txtIp68.TabIndex = 78
        Me.txtIp68.Text = ""
        Me.txtIp68.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp68, "Enter IP address of Client computer")
        Me.txtIp67.Enabled = False
        Me.txtIp67.Location = New System.Drawing.Point(335, 266)
        Me.txtIp67.MaxLength = 15
        Me.txtIp67.Name = "txtIp67"
        Me.txtIp67.Size = New System.Drawing.Size(90, 20)
        Me.txtIp67.TabIndex = 76
        Me.txtIp67.Text = ""
        Me.txtIp67.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp67, "Enter IP address of Client computer")
        Me.txtIp66.Enabled = False
        Me.txtIp66.Location = New System.Drawing.Point(335, 238)
        Me.txtIp66.MaxLength = 15
        Me.txtIp66.Name = "txtIp66"
        Me.txtIp66.Size = New System.Drawing.Size(90, 20)
        Me.txtIp66.TabIndex = 74
        Me.txtIp66.Text = ""
        Me.txtIp66.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp66, "Enter IP address of Client computer")
        Me.txtIp96.Enabled = False
        Me.txtIp96.Location = New System.Drawing.Point(830, 238)
        Me.txtIp96.MaxLength = 15
        Me.txtIp96.Name = "txtIp96"
        Me.txtIp96.Size = New System.Drawing.Size(90, 20)
        Me.txtIp96.TabIndex = 134
        Me.txtIp96.Text = ""
        Me.txtIp96.TextAlign = CType(HorizontalAlignment.Center, System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtIp96, "Enter IP address of Client computer")
        Me.txtIp95.Enabled = False
    End Sub
#End Region 
End Class
