Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Net.Sockets

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.lblNet31.Location = New System.Drawing.Point(477, 47)
        Me.lblNet31.Name = "lblNet31"
        Me.lblNet31.Size = New System.Drawing.Size(3, 3)
        Me.lblNet31.TabIndex = 3096
        Me.lblNet31.Text = "X"
        Me.lblNet31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet31.Visible = False
        '
        'lblNet48
        '
        Me.lblNet48.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet48.Location = New System.Drawing.Point(345, 88)
        Me.lblNet48.Name = "lblNet48"
        Me.lblNet48.Size = New System.Drawing.Size(3, 3)
        Me.lblNet48.TabIndex = 3115
        Me.lblNet48.Text = "X"
        Me.lblNet48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet48.Visible = False
        '
        'lblNet50
        '
        Me.lblNet50.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet50.Location = New System.Drawing.Point(433, 88)
        Me.lblNet50.Name = "lblNet50"
        Me.lblNet50.Size = New System.Drawing.Size(3, 3)
        Me.lblNet50.TabIndex = 3114
        Me.lblNet50.Text = "X"
        Me.lblNet50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet50.Visible = False
        '
        'lblNet47
        '
        Me.lblNet47.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet47.Location = New System.Drawing.Point(301, 88)
        Me.lblNet47.Name = "lblNet47"
        Me.lblNet47.Size = New System.Drawing.Size(3, 3)
        Me.lblNet47.TabIndex = 3113
        Me.lblNet47.Text = "X"
        Me.lblNet47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet47.Visible = False
        '
        'lblNet49
        '
        Me.lblNet49.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet49.Location = New System.Drawing.Point(389, 88)
        Me.lblNet49.Name = "lblNet49"
        Me.lblNet49.Size = New System.Drawing.Size(3, 3)
        Me.lblNet49.TabIndex = 3112
        Me.lblNet49.Text = "X"
        Me.lblNet49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet49.Visible = False
        '
        'lblNet46
        '
        Me.lblNet46.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet46.Location = New System.Drawing.Point(257, 88)
        Me.lblNet46.Name = "lblNet46"
        Me.lblNet46.Size = New System.Drawing.Size(3, 3)
        Me.lblNet46.TabIndex = 3111
        Me.lblNet46.Text = "X"
        Me.lblNet46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet46.Visible = False
        '
        'lblNet43
        '
        Me.lblNet43.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet43.Location = New System.Drawing.Point(125, 88)
        Me.lblNet43.Name = "lblNet43"
        Me.lblNet43.Size = New System.Drawing.Size(3, 3)
        Me.lblNet43.TabIndex = 3110
        Me.lblNet43.Text = "X"
        Me.lblNet43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet43.Visible = False
        '
        'lblNet45
        '
        Me.lblNet45.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet45.Location = New System.Drawing.Point(213, 88)
        Me.lblNet45.Name = "lblNet45"
        Me.lblNet45.Size = New System.Drawing.Size(3, 3)
        Me.lblNet45.TabIndex = 3109
        Me.lblNet45.Text = "X"
        Me.lblNet45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet45.Visible = False
        '
        'lblNet42
        '
        Me.lblNet42.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet42.Location = New System.Drawing.Point(81, 88)
        Me.lblNet42.Name = "lblNet42"
        Me.lblNet42.Size = New System.Drawing.Size(3, 3)
        Me.lblNet42.TabIndex = 3108
        Me.lblNet42.Text = "X"
        Me.lblNet42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet42.Visible = False
        '
        'lblNet44
        '
        Me.lblNet44.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet44.Location = New System.Drawing.Point(169, 88)
        Me.lblNet44.Name = "lblNet44"
        Me.lblNet44.Size = New System.Drawing.Size(3, 3)
        Me.lblNet44.TabIndex = 3107
        Me.lblNet44.Text = "X"
        Me.lblNet44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet44.Visible = False
        '
        'lblNet41
        '
        Me.lblNet41.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet41.Location = New System.Drawing.Point(37, 88)
        Me.lblNet41.Name = "lblNet41"
        Me.lblNet41.Size = New System.Drawing.Size(3, 3)
        Me.lblNet41.TabIndex = 3106
        Me.lblNet41.Text = "X"
        Me.lblNet41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet41.Visible = False
        '
        'lblNet58
        '
        Me.lblNet58.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet58.Location = New System.Drawing.Point(785, 88)
        Me.lblNet58.Name = "lblNet58"
        Me.lblNet58.Size = New System.Drawing.Size(3, 3)
        Me.lblNet58.TabIndex = 3125
        Me.lblNet58.Text = "X"
        Me.lblNet58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet58.Visible = False
        '
        'lblNet60
        '
        Me.lblNet60.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet60.Location = New System.Drawing.Point(873, 88)
        Me.lblNet60.Name = "lblNet60"
        Me.lblNet60.Size = New System.Drawing.Size(3, 3)
        Me.lblNet60.TabIndex = 3124
        Me.lblNet60.Text = "X"
        Me.lblNet60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet60.Visible = False
        '
        'lblNet57
        '
        Me.lblNet57.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet57.Location = New System.Drawing.Point(741, 88)
        Me.lblNet57.Name = "lblNet57"
        Me.lblNet57.Size = New System.Drawing.Size(3, 3)
        Me.lblNet57.TabIndex = 3123
        Me.lblNet57.Text = "X"
        Me.lblNet57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet57.Visible = False
        '
        'lblNet59
        '
        Me.lblNet59.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet59.Location = New System.Drawing.Point(829, 88)
        Me.lblNet59.Name = "lblNet59"
        Me.lblNet59.Size = New System.Drawing.Size(3, 3)
        Me.lblNet59.TabIndex = 3122
        Me.lblNet59.Text = "X"
        Me.lblNet59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet59.Visible = False
        '
        'lblNet56
        '
        Me.lblNet56.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet56.Location = New System.Drawing.Point(697, 88)
        Me.lblNet56.Name = "lblNet56"
        Me.lblNet56.Size = New System.Drawing.Size(3, 3)
        Me.lblNet56.TabIndex = 3121
        Me.lblNet56.Text = "X"
        Me.lblNet56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet56.Visible = False
        '
        'lblNet53
        '
        Me.lblNet53.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet53.Location = New System.Drawing.Point(565, 88)
        Me.lblNet53.Name = "lblNet53"
        Me.lblNet53.Size = New System.Drawing.Size(3, 3)
        Me.lblNet53.TabIndex = 3120
        Me.lblNet53.Text = "X"
        Me.lblNet53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet53.Visible = False
        '
        'lblNet55
        '
        Me.lblNet55.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet55.Location = New System.Drawing.Point(653, 88)
        Me.lblNet55.Name = "lblNet55"
        Me.lblNet55.Size = New System.Drawing.Size(3, 3)
        Me.lblNet55.TabIndex = 3119
        Me.lblNet55.Text = "X"
        Me.lblNet55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet55.Visible = False
        '
        'lblNet52
        '
        Me.lblNet52.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet52.Location = New System.Drawing.Point(521, 88)
        Me.lblNet52.Name = "lblNet52"
        Me.lblNet52.Size = New System.Drawing.Size(3, 3)
        Me.lblNet52.TabIndex = 3118
        Me.lblNet52.Text = "X"
        Me.lblNet52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet52.Visible = False
        '
        'lblNet54
        '
        Me.lblNet54.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet54.Location = New System.Drawing.Point(609, 88)
        Me.lblNet54.Name = "lblNet54"
        Me.lblNet54.Size = New System.Drawing.Size(3, 3)
        Me.lblNet54.TabIndex = 3117
        Me.lblNet54.Text = "X"
        Me.lblNet54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet54.Visible = False
        '
        'lblNet51
        '
        Me.lblNet51.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet51.Location = New System.Drawing.Point(477, 88)
        Me.lblNet51.Name = "lblNet51"
        Me.lblNet51.Size = New System.Drawing.Size(3, 3)
        Me.lblNet51.TabIndex = 3116
        Me.lblNet51.Text = "X"
        Me.lblNet51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet51.Visible = False
        '
        'lblNet68
        '
        Me.lblNet68.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet68.Location = New System.Drawing.Point(345, 129)
        Me.lblNet68.Name = "lblNet68"
        Me.lblNet68.Size = New System.Drawing.Size(3, 3)
        Me.lblNet68.TabIndex = 3135
        Me.lblNet68.Text = "X"
        Me.lblNet68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet68.Visible = False
        '
        'lblNet70
        '
        Me.lblNet70.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet70.Location = New System.Drawing.Point(433, 129)
        Me.lblNet70.Name = "lblNet70"
        Me.lblNet70.Size = New System.Drawing.Size(3, 3)
        Me.lblNet70.TabIndex = 3134
        Me.lblNet70.Text = "X"
        Me.lblNet70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet70.Visible = False
        '
        'lblNet67
        '
        Me.lblNet67.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet67.Location = New System.Drawing.Point(301, 129)
        Me.lblNet67.Name = "lblNet67"
        Me.lblNet67.Size = New System.Drawing.Size(3, 3)
        Me.lblNet67.TabIndex = 3133
        Me.lblNet67.Text = "X"
        Me.lblNet67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet67.Visible = False
        '
        'lblNet69
        '
        Me.lblNet69.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet69.Location = New System.Drawing.Point(389, 129)
        Me.lblNet69.Name = "lblNet69"
        Me.lblNet69.Size = New System.Drawing.Size(3, 3)
        Me.lblNet69.TabIndex = 3132
        Me.lblNet69.Text = "X"
        Me.lblNet69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet69.Visible = False
        '
        'lblNet66
        '
        Me.lblNet66.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet66.Location = New System.Drawing.Point(257, 129)
        Me.lblNet66.Name = "lblNet66"
        Me.lblNet66.Size = New System.Drawing.Size(3, 3)
        Me.lblNet66.TabIndex = 3131
        Me.lblNet66.Text = "X"
        Me.lblNet66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet66.Visible = False
        '
        'lblNet63
        '
        Me.lblNet63.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet63.Location = New System.Drawing.Point(125, 129)
        Me.lblNet63.Name = "lblNet63"
        Me.lblNet63.Size = New System.Drawing.Size(3, 3)
        Me.lblNet63.TabIndex = 3130
        Me.lblNet63.Text = "X"
        Me.lblNet63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet63.Visible = False
        '
        'lblNet65
        '
        Me.lblNet65.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet65.Location = New System.Drawing.Point(213, 129)
        Me.lblNet65.Name = "lblNet65"
        Me.lblNet65.Size = New System.Drawing.Size(3, 3)
        Me.lblNet65.TabIndex = 3129
        Me.lblNet65.Text = "X"
        Me.lblNet65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet65.Visible = False
        '
        'lblNet62
        '
        Me.lblNet62.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet62.Location = New System.Drawing.Point(81, 129)
        Me.lblNet62.Name = "lblNet62"
        Me.lblNet62.Size = New System.Drawing.Size(3, 3)
        Me.lblNet62.TabIndex = 3128
        Me.lblNet62.Text = "X"
        Me.lblNet62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet62.Visible = False
        '
        'lblNet64
        '
        Me.lblNet64.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet64.Location = New System.Drawing.Point(169, 129)
        Me.lblNet64.Name = "lblNet64"
        Me.lblNet64.Size = New System.Drawing.Size(3, 3)
        Me.lblNet64.TabIndex = 3127
        Me.lblNet64.Text = "X"
        Me.lblNet64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet64.Visible = False
        '
        'lblNet61
        '
        Me.lblNet61.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet61.Location = New System.Drawing.Point(37, 129)
        Me.lblNet61.Name = "lblNet61"
        Me.lblNet61.Size = New System.Drawing.Size(3, 3)
        Me.lblNet61.TabIndex = 3126
        Me.lblNet61.Text = "X"
        Me.lblNet61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet61.Visible = False
        '
        'lblNet78
        '
        Me.lblNet78.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet78.Location = New System.Drawing.Point(785, 129)
        Me.lblNet78.Name = "lblNet78"
        Me.lblNet78.Size = New System.Drawing.Size(3, 3)
        Me.lblNet78.TabIndex = 3145
        Me.lblNet78.Text = "X"
        Me.lblNet78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet78.Visible = False
        '
        'lblNet80
        '
        Me.lblNet80.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet80.Location = New System.Drawing.Point(873, 129)
        Me.lblNet80.Name = "lblNet80"
        Me.lblNet80.Size = New System.Drawing.Size(3, 3)
        Me.lblNet80.TabIndex = 3144
        Me.lblNet80.Text = "X"
        Me.lblNet80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet80.Visible = False
        '
        'lblNet77
        '
        Me.lblNet77.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet77.Location = New System.Drawing.Point(741, 129)
        Me.lblNet77.Name = "lblNet77"
        Me.lblNet77.Size = New System.Drawing.Size(3, 3)
        Me.lblNet77.TabIndex = 3143
        Me.lblNet77.Text = "X"
        Me.lblNet77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet77.Visible = False
        '
        'lblNet79
        '
        Me.lblNet79.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet79.Location = New System.Drawing.Point(829, 129)
        Me.lblNet79.Name = "lblNet79"
        Me.lblNet79.Size = New System.Drawing.Size(3, 3)
        Me.lblNet79.TabIndex = 3142
        Me.lblNet79.Text = "X"
        Me.lblNet79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet79.Visible = False
        '
        'lblNet76
        '
        Me.lblNet76.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet76.Location = New System.Drawing.Point(697, 129)
        Me.lblNet76.Name = "lblNet76"
        Me.lblNet76.Size = New System.Drawing.Size(3, 3)
        Me.lblNet76.TabIndex = 3141
        Me.lblNet76.Text = "X"
        Me.lblNet76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet76.Visible = False
        '
        'lblNet73
        '
        Me.lblNet73.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet73.Location = New System.Drawing.Point(565, 129)
        Me.lblNet73.Name = "lblNet73"
        Me.lblNet73.Size = New System.Drawing.Size(3, 3)
        Me.lblNet73.TabIndex = 3140
        Me.lblNet73.Text = "X"
        Me.lblNet73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet73.Visible = False
        '
        'lblNet75
        '
        Me.lblNet75.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet75.Location = New System.Drawing.Point(653, 129)
        Me.lblNet75.Name = "lblNet75"
        Me.lblNet75.Size = New System.Drawing.Size(3, 3)
        Me.lblNet75.TabIndex = 3139
        Me.lblNet75.Text = "X"
        Me.lblNet75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet75.Visible = False
        '
        'lblNet72
        '
        Me.lblNet72.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet72.Location = New System.Drawing.Point(521, 129)
        Me.lblNet72.Name = "lblNet72"
        Me.lblNet72.Size = New System.Drawing.Size(3, 3)
        Me.lblNet72.TabIndex = 3138
        Me.lblNet72.Text = "X"
        Me.lblNet72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet72.Visible = False
        '
        'lblNet74
        '
        Me.lblNet74.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet74.Location = New System.Drawing.Point(609, 129)
        Me.lblNet74.Name = "lblNet74"
        Me.lblNet74.Size = New System.Drawing.Size(3, 3)
        Me.lblNet74.TabIndex = 3137
        Me.lblNet74.Text = "X"
        Me.lblNet74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet74.Visible = False
        '
        'lblNet71
        '
        Me.lblNet71.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet71.Location = New System.Drawing.Point(477, 129)
        Me.lblNet71.Name = "lblNet71"
        Me.lblNet71.Size = New System.Drawing.Size(3, 3)
        Me.lblNet71.TabIndex = 3136
        Me.lblNet71.Text = "X"
        Me.lblNet71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet71.Visible = False
        '
        'lblNet88
        '
        Me.lblNet88.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet88.Location = New System.Drawing.Point(345, 170)
        Me.lblNet88.Name = "lblNet88"
        Me.lblNet88.Size = New System.Drawing.Size(3, 3)
        Me.lblNet88.TabIndex = 3155
        Me.lblNet88.Text = "X"
        Me.lblNet88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet88.Visible = False
        '
        'lblNet90
        '
        Me.lblNet90.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet90.Location = New System.Drawing.Point(433, 170)
        Me.lblNet90.Name = "lblNet90"
        Me.lblNet90.Size = New System.Drawing.Size(3, 3)
        Me.lblNet90.TabIndex = 3154
        Me.lblNet90.Text = "X"
        Me.lblNet90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet90.Visible = False
        '
        'lblNet87
        '
        Me.lblNet87.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet87.Location = New System.Drawing.Point(301, 170)
        Me.lblNet87.Name = "lblNet87"
        Me.lblNet87.Size = New System.Drawing.Size(3, 3)
        Me.lblNet87.TabIndex = 3153
        Me.lblNet87.Text = "X"
        Me.lblNet87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet87.Visible = False
        '
        'lblNet89
        '
        Me.lblNet89.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet89.Location = New System.Drawing.Point(389, 170)
        Me.lblNet89.Name = "lblNet89"
        Me.lblNet89.Size = New System.Drawing.Size(3, 3)
        Me.lblNet89.TabIndex = 3152
        Me.lblNet89.Text = "X"
        Me.lblNet89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet89.Visible = False
        '
        'lblNet86
        '
        Me.lblNet86.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet86.Location = New System.Drawing.Point(257, 170)
        Me.lblNet86.Name = "lblNet86"
        Me.lblNet86.Size = New System.Drawing.Size(3, 3)
        Me.lblNet86.TabIndex = 3151
        Me.lblNet86.Text = "X"
        Me.lblNet86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet86.Visible = False
        '
        'lblNet83
        '
        Me.lblNet83.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet83.Location = New System.Drawing.Point(125, 170)
        Me.lblNet83.Name = "lblNet83"
        Me.lblNet83.Size = New System.Drawing.Size(3, 3)
        Me.lblNet83.TabIndex = 3150
        Me.lblNet83.Text = "X"
        Me.lblNet83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet83.Visible = False
        '
        'lblNet85
        '
        Me.lblNet85.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet85.Location = New System.Drawing.Point(213, 170)
        Me.lblNet85.Name = "lblNet85"
        Me.lblNet85.Size = New System.Drawing.Size(3, 3)
        Me.lblNet85.TabIndex = 3149
        Me.lblNet85.Text = "X"
        Me.lblNet85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet85.Visible = False
        '
        'lblNet82
        '
        Me.lblNet82.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet82.Location = New System.Drawing.Point(81, 170)
        Me.lblNet82.Name = "lblNet82"
        Me.lblNet82.Size = New System.Drawing.Size(3, 3)
        Me.lblNet82.TabIndex = 3148
        Me.lblNet82.Text = "X"
        Me.lblNet82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet82.Visible = False
        '
        'lblNet84
        '
        Me.lblNet84.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet84.Location = New System.Drawing.Point(169, 170)
        Me.lblNet84.Name = "lblNet84"
        Me.lblNet84.Size = New System.Drawing.Size(3, 3)
        Me.lblNet84.TabIndex = 3147
        Me.lblNet84.Text = "X"
        Me.lblNet84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet84.Visible = False
        '
        'lblNet81
        '
        Me.lblNet81.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet81.Location = New System.Drawing.Point(37, 170)
        Me.lblNet81.Name = "lblNet81"
        Me.lblNet81.Size = New System.Drawing.Size(3, 3)
        Me.lblNet81.TabIndex = 3146
        Me.lblNet81.Text = "X"
        Me.lblNet81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet81.Visible = False
        '
        'lblNet98
        '
        Me.lblNet98.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet98.Location = New System.Drawing.Point(785, 170)
        Me.lblNet98.Name = "lblNet98"
        Me.lblNet98.Size = New System.Drawing.Size(3, 3)
        Me.lblNet98.TabIndex = 3165
        Me.lblNet98.Text = "X"
        Me.lblNet98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet98.Visible = False
        '
        'lblNet100
        '
        Me.lblNet100.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet100.Location = New System.Drawing.Point(873, 170)
        Me.lblNet100.Name = "lblNet100"
        Me.lblNet100.Size = New System.Drawing.Size(3, 3)
        Me.lblNet100.TabIndex = 3164
        Me.lblNet100.Text = "X"
        Me.lblNet100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet100.Visible = False
        '
        'lblNet97
        '
        Me.lblNet97.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet97.Location = New System.Drawing.Point(741, 170)
        Me.lblNet97.Name = "lblNet97"
        Me.lblNet97.Size = New System.Drawing.Size(3, 3)
        Me.lblNet97.TabIndex = 3163
        Me.lblNet97.Text = "X"
        Me.lblNet97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet97.Visible = False
        '
        'lblNet99
        '
        Me.lblNet99.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet99.Location = New System.Drawing.Point(829, 170)
        Me.lblNet99.Name = "lblNet99"
        Me.lblNet99.Size = New System.Drawing.Size(3, 3)
        Me.lblNet99.TabIndex = 3162
        Me.lblNet99.Text = "X"
        Me.lblNet99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet99.Visible = False
        '
        'lblNet96
        '
        Me.lblNet96.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet96.Location = New System.Drawing.Point(697, 170)
        Me.lblNet96.Name = "lblNet96"
        Me.lblNet96.Size = New System.Drawing.Size(3, 3)
        Me.lblNet96.TabIndex = 3161
        Me.lblNet96.Text = "X"
        Me.lblNet96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet96.Visible = False
        '
        'lblNet93
        '
        Me.lblNet93.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet93.Location = New System.Drawing.Point(565, 170)
        Me.lblNet93.Name = "lblNet93"
        Me.lblNet93.Size = New System.Drawing.Size(3, 3)
        Me.lblNet93.TabIndex = 3160
        Me.lblNet93.Text = "X"
        Me.lblNet93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet93.Visible = False
        '
        'lblNet95
        '
        Me.lblNet95.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet95.Location = New System.Drawing.Point(653, 170)
        Me.lblNet95.Name = "lblNet95"
        Me.lblNet95.Size = New System.Drawing.Size(3, 3)
        Me.lblNet95.TabIndex = 3159
        Me.lblNet95.Text = "X"
        Me.lblNet95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet95.Visible = False
        '
        'lblNet92
        '
        Me.lblNet92.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet92.Location = New System.Drawing.Point(521, 170)
        Me.lblNet92.Name = "lblNet92"
        Me.lblNet92.Size = New System.Drawing.Size(3, 3)
        Me.lblNet92.TabIndex = 3158
        Me.lblNet92.Text = "X"
        Me.lblNet92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet92.Visible = False
        '
        'lblNet94
        '
        Me.lblNet94.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet94.Location = New System.Drawing.Point(609, 170)
        Me.lblNet94.Name = "lblNet94"
        Me.lblNet94.Size = New System.Drawing.Size(3, 3)
        Me.lblNet94.TabIndex = 3157
        Me.lblNet94.Text = "X"
        Me.lblNet94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet94.Visible = False
        '
        'lblNet91
        '
        Me.lblNet91.BackColor = System.Drawing.SystemColors.Control
        Me.lblNet91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet91.Location = New System.Drawing.Point(477, 170)
        Me.lblNet91.Name = "lblNet91"
        Me.lblNet91.Size = New System.Drawing.Size(3, 3)
        Me.lblNet91.TabIndex = 3156
        Me.lblNet91.Text = "X"
        Me.lblNet91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNet91.Visible = False
        '
        'Timeroktotransfer2
        '
        Me.Timeroktotransfer2.Enabled = True
        '
        'Timerpauseallenable
        '
        Me.Timerpauseallenable.Interval = 1000
        '
        'Timeraddseconds
        '
        Me.Timeraddseconds.Interval = 1000
        '
        'Timercheckconnection
        '
        Me.Timercheckconnection.Interval = 60000
        '
        'Label3508
        '
        Me.Label3508.Image = CType(resources.GetObject("Label3508.Image"), System.Drawing.Image)
        Me.Label3508.Location = New System.Drawing.Point(11, 6)
        Me.Label3508.Name = "Label3508"
        Me.Label3508.Size = New System.Drawing.Size(873, 200)
        Me.Label3508.TabIndex = 3181
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(1028, 213)
        Me.TextBox1.TabIndex = 1628
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = ""
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1020, 718)
        Me.Controls.Add(Me.lblNet3)
        Me.Controls.Add(Me.lblNet2)
        Me.Controls.Add(Me.lblNet1)
    End Sub
End Class
