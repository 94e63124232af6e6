Partial Public Class formSettingsIP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formSettingsIP))
        Me.TabPage2.Controls.Add(Me.txtIp59)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.txtIp58)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.txtIp57)
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.txtIp56)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.txtIp55)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.txtIp54)
        Me.TabPage2.Controls.Add(Me.txtIp70)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.txtIp53)
        Me.TabPage2.Controls.Add(Me.Label80)
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.txtIp52)
        Me.TabPage2.Controls.Add(Me.Label82)
        Me.TabPage2.Controls.Add(Me.txtIp51)
        Me.TabPage2.Controls.Add(Me.txtIp97)
        Me.TabPage2.Controls.Add(Me.Label83)
        Me.TabPage2.Controls.Add(Me.Label84)
        Me.TabPage2.Controls.Add(Me.Label85)
        Me.TabPage2.Controls.Add(Me.Label86)
        Me.TabPage2.Controls.Add(Me.Label87)
        Me.TabPage2.Controls.Add(Me.Label88)
        Me.TabPage2.Controls.Add(Me.txtIp65)
        Me.TabPage2.Controls.Add(Me.Label89)
        Me.TabPage2.Controls.Add(Me.txtIp64)
        Me.TabPage2.Controls.Add(Me.txtIp63)
        Me.TabPage2.Controls.Add(Me.txtIp72)
        Me.TabPage2.Controls.Add(Me.txtIp62)
        Me.TabPage2.Controls.Add(Me.Label90)
        Me.TabPage2.Controls.Add(Me.txtIp61)
        Me.TabPage2.Controls.Add(Me.txtIp80)
        Me.TabPage2.Controls.Add(Me.txtIp73)
        Me.TabPage2.Controls.Add(Me.txtIp79)
        Me.TabPage2.Controls.Add(Me.Label91)
        Me.TabPage2.Controls.Add(Me.txtIp78)
        Me.TabPage2.Controls.Add(Me.txtIp77)
        Me.TabPage2.Controls.Add(Me.txtIp76)
        Me.TabPage2.Controls.Add(Me.txtIp71)
        Me.TabPage2.Controls.Add(Me.Label92)
        Me.TabPage2.Controls.Add(Me.Label93)
        Me.TabPage2.Controls.Add(Me.Label94)
        Me.TabPage2.Controls.Add(Me.Label95)
        Me.TabPage2.Controls.Add(Me.Label96)
        Me.TabPage2.Controls.Add(Me.txtIp75)
        Me.TabPage2.Controls.Add(Me.txtIp69)
        Me.TabPage2.Controls.Add(Me.Label97)
        Me.TabPage2.Controls.Add(Me.txtIp74)
        Me.TabPage2.Controls.Add(Me.txtIp68)
        Me.TabPage2.Controls.Add(Me.Label98)
        Me.TabPage2.Controls.Add(Me.txtIp67)
        Me.TabPage2.Controls.Add(Me.Label99)
        Me.TabPage2.Controls.Add(Me.Label100)
        Me.TabPage2.Controls.Add(Me.txtIp66)
        Me.TabPage2.Controls.Add(Me.txtIp96)
        Me.TabPage2.Controls.Add(Me.Label101)
        Me.TabPage2.Controls.Add(Me.txtIp95)
        Me.TabPage2.Controls.Add(Me.txtIp94)
        Me.TabPage2.Controls.Add(Me.txtIp93)
        Me.TabPage2.Controls.Add(Me.Label102)
        Me.TabPage2.Controls.Add(Me.txtIp92)
        Me.TabPage2.Controls.Add(Me.Label103)
        Me.TabPage2.Controls.Add(Me.txtIp91)
        Me.TabPage2.Controls.Add(Me.Label104)
        Me.TabPage2.Controls.Add(Me.Label105)
        Me.TabPage2.Controls.Add(Me.Label106)
        Me.TabPage2.Controls.Add(Me.Label107)
        Me.TabPage2.Controls.Add(Me.Label108)
        Me.TabPage2.Controls.Add(Me.txtIp90)
        Me.TabPage2.Controls.Add(Me.Label109)
        Me.TabPage2.Controls.Add(Me.txtIp89)
        Me.TabPage2.Controls.Add(Me.Label110)
        Me.TabPage2.Controls.Add(Me.txtIp88)
        Me.TabPage2.Controls.Add(Me.Label111)
        Me.TabPage2.Controls.Add(Me.txtIp87)
        Me.TabPage2.Controls.Add(Me.Label113)
        Me.TabPage2.Controls.Add(Me.txtIp86)
        Me.TabPage2.Controls.Add(Me.Label114)
        Me.TabPage2.Controls.Add(Me.txtIp85)
        Me.TabPage2.Controls.Add(Me.Label115)
        Me.TabPage2.Controls.Add(Me.txtIp84)
        Me.TabPage2.Controls.Add(Me.Label116)
        Me.TabPage2.Controls.Add(Me.txtIp83)
        Me.TabPage2.Controls.Add(Me.Label118)
        Me.TabPage2.Controls.Add(Me.txtIp82)
        Me.TabPage2.Controls.Add(Me.Label120)
        Me.TabPage2.Controls.Add(Me.txtIp81)
        Me.TabPage2.Controls.Add(Me.Label121)
        Me.TabPage2.Controls.Add(Me.txtIp100)
        Me.TabPage2.Controls.Add(Me.Label122)
        Me.TabPage2.Controls.Add(Me.txtIp99)
        Me.TabPage2.Controls.Add(Me.Label123)
        Me.TabPage2.Controls.Add(Me.txtIp98)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(976, 554)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "51 To 100"
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Location = New System.Drawing.Point(927, 59)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(40, 30)
        Me.Label112.TabIndex = 3099
        Me.Label112.Text = "Server Port"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(681, 59)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(40, 30)
        Me.Label68.TabIndex = 3098
        Me.Label68.Text = "Server Port"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Location = New System.Drawing.Point(432, 55)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(40, 30)
        Me.Label66.TabIndex = 3097
        Me.Label66.Text = "Server Port"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Location = New System.Drawing.Point(184, 55)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(40, 30)
        Me.Label64.TabIndex = 3096
        Me.Label64.Text = "Server Port"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(582, 59)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(90, 30)
        Me.Label65.TabIndex = 242
        Me.Label65.Text = "Computer IP Address"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(86, 55)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(90, 30)
        Me.Label67.TabIndex = 244
        Me.Label67.Text = "Computer IP Address"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Location = New System.Drawing.Point(828, 59)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(90, 30)
        Me.Label69.TabIndex = 246
        Me.Label69.Text = "Computer IP Address"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Location = New System.Drawing.Point(251, 321)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(75, 20)
        Me.Label70.TabIndex = 79
        Me.Label70.Text = "Computer 69"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Location = New System.Drawing.Point(3, 349)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(75, 20)
        Me.Label71.TabIndex = 60
        Me.Label71.Text = "Computer 60"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Location = New System.Drawing.Point(3, 321)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(75, 20)
        Me.Label72.TabIndex = 58
        Me.Label72.Text = "Computer 59"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Location = New System.Drawing.Point(3, 293)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(75, 20)
        Me.Label73.TabIndex = 56
        Me.Label73.Text = "Computer 58"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(251, 349)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(75, 20)
        Me.Label74.TabIndex = 81
        Me.Label74.Text = "Computer 70"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Location = New System.Drawing.Point(3, 265)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(75, 20)
        Me.Label75.TabIndex = 54
        Me.Label75.Text = "Computer 57"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Location = New System.Drawing.Point(3, 237)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(75, 20)
        Me.Label76.TabIndex = 52
        Me.Label76.Text = "Computer 56"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Location = New System.Drawing.Point(747, 293)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(75, 20)
        Me.Label77.TabIndex = 137
        Me.Label77.Text = "Computer 98"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Location = New System.Drawing.Point(3, 208)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(75, 20)
        Me.Label78.TabIndex = 50
        Me.Label78.Text = "Computer 55"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Location = New System.Drawing.Point(3, 180)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(75, 20)
        Me.Label79.TabIndex = 48
        Me.Label79.Text = "Computer 54"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Location = New System.Drawing.Point(251, 377)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(75, 20)
        Me.Label80.TabIndex = 83
        Me.Label80.Text = "Computer 71"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(3, 152)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(75, 20)
        Me.Label81.TabIndex = 46
        Me.Label81.Text = "Computer 53"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Location = New System.Drawing.Point(3, 122)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(75, 20)
        Me.Label82.TabIndex = 44
        Me.Label82.Text = "Computer 52"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(3, 93)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(75, 20)
        Me.Label83.TabIndex = 42
        Me.Label83.Text = "Computer 51"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Location = New System.Drawing.Point(250, 208)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(75, 20)
        Me.Label84.TabIndex = 67
        Me.Label84.Text = "Computer 65"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(250, 180)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(75, 20)
        Me.Label85.TabIndex = 66
        Me.Label85.Text = "Computer 64"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(250, 152)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(75, 20)
        Me.Label86.TabIndex = 65
        Me.Label86.Text = "Computer 63"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Location = New System.Drawing.Point(251, 122)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(75, 20)
        Me.Label87.TabIndex = 64
        Me.Label87.Text = "Computer 62"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(251, 93)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(75, 20)
        Me.Label88.TabIndex = 63
        Me.Label88.Text = "Computer 61"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Location = New System.Drawing.Point(251, 405)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(75, 20)
        Me.Label89.TabIndex = 85
        Me.Label89.Text = "Computer 72"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Location = New System.Drawing.Point(251, 433)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(75, 20)
        Me.Label90.TabIndex = 87
        Me.Label90.Text = "Computer 73"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Location = New System.Drawing.Point(251, 461)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(75, 20)
        Me.Label91.TabIndex = 89
        Me.Label91.Text = "Computer 74"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Location = New System.Drawing.Point(500, 210)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(75, 20)
        Me.Label92.TabIndex = 97
        Me.Label92.Text = "Computer 80"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Location = New System.Drawing.Point(500, 182)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(75, 20)
        Me.Label93.TabIndex = 96
        Me.Label93.Text = "Computer79"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Location = New System.Drawing.Point(500, 154)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(75, 20)
        Me.Label94.TabIndex = 95
        Me.Label94.Text = "Computer 78"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Location = New System.Drawing.Point(500, 125)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(75, 20)
        Me.Label95.TabIndex = 94
        Me.Label95.Text = "Computer 77"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Location = New System.Drawing.Point(500, 97)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(75, 20)
        Me.Label96.TabIndex = 93
        Me.Label96.Text = "Computer 76"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(251, 489)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(75, 20)
        Me.Label97.TabIndex = 91
        Me.Label97.Text = "Computer 75"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Location = New System.Drawing.Point(251, 293)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(75, 20)
        Me.Label98.TabIndex = 77
        Me.Label98.Text = "Computer 68"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Location = New System.Drawing.Point(747, 265)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(75, 20)
        Me.Label99.TabIndex = 135
        Me.Label99.Text = "Computer 97"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Location = New System.Drawing.Point(251, 265)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(75, 20)
        Me.Label100.TabIndex = 75
        Me.Label100.Text = "Computer 67"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Location = New System.Drawing.Point(251, 237)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(75, 20)
        Me.Label101.TabIndex = 73
        Me.Label101.Text = "Computer 66"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Location = New System.Drawing.Point(747, 237)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(75, 20)
        Me.Label102.TabIndex = 133
        Me.Label102.Text = "Computer 96"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Location = New System.Drawing.Point(334, 55)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(90, 30)
        Me.Label103.TabIndex = 164
        Me.Label103.Text = "Computer IP Address"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.Location = New System.Drawing.Point(747, 209)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(75, 20)
        Me.Label104.TabIndex = 127
        Me.Label104.Text = "Computer 95"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Location = New System.Drawing.Point(747, 181)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(75, 20)
        Me.Label105.TabIndex = 126
        Me.Label105.Text = "Computer 94"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Location = New System.Drawing.Point(747, 153)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(75, 20)
        Me.Label106.TabIndex = 125
        Me.Label106.Text = "Computer 93"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Location = New System.Drawing.Point(747, 125)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(75, 20)
        Me.Label107.TabIndex = 124
        Me.Label107.Text = "Computer 92"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Location = New System.Drawing.Point(747, 97)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(75, 20)
        Me.Label108.TabIndex = 123
        Me.Label108.Text = "Computer 91"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Location = New System.Drawing.Point(500, 490)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(75, 20)
        Me.Label109.TabIndex = 121
        Me.Label109.Text = "Computer 90"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Location = New System.Drawing.Point(500, 462)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(75, 20)
        Me.Label110.TabIndex = 119
        Me.Label110.Text = "Computer 89"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Location = New System.Drawing.Point(500, 434)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(75, 20)
        Me.Label111.TabIndex = 117
        Me.Label111.Text = "Computer 88"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label113.Location = New System.Drawing.Point(500, 406)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(75, 20)
        Me.Label113.TabIndex = 115
        Me.Label113.Text = "Computer 87"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Location = New System.Drawing.Point(500, 378)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(75, 20)
        Me.Label114.TabIndex = 113
        Me.Label114.Text = "Computer 86"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Location = New System.Drawing.Point(500, 350)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(75, 20)
        Me.Label115.TabIndex = 111
        Me.Label115.Text = "Computer 85"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label116.Location = New System.Drawing.Point(500, 322)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(75, 20)
        Me.Label116.TabIndex = 109
        Me.Label116.Text = "Computer 84"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Location = New System.Drawing.Point(500, 294)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(75, 20)
        Me.Label118.TabIndex = 107
        Me.Label118.Text = "Computer 83"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Location = New System.Drawing.Point(500, 266)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(75, 20)
        Me.Label120.TabIndex = 105
        Me.Label120.Text = "Computer 82"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Location = New System.Drawing.Point(500, 238)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(75, 20)
        Me.Label121.TabIndex = 103
        Me.Label121.Text = "Computer 81"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label122.Location = New System.Drawing.Point(746, 349)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(78, 20)
        Me.Label122.TabIndex = 141
        Me.Label122.Text = "Computer 100"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label123.Location = New System.Drawing.Point(747, 321)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(75, 20)
        Me.Label123.TabIndex = 139
        Me.Label123.Text = "Computer 99"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label48.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(21, 34)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(984, 38)
        Me.Label48.TabIndex = 1762
        Me.Label48.Text = "Network Settings"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltemp.Location = New System.Drawing.Point(501, 679)
        Me.lbltemp.Name = "lbltemp"
        Me.lbltemp.Size = New System.Drawing.Size(22, 11)
        Me.lbltemp.TabIndex = 1763
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1020, 713)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblrbnstrictlenienttemp)
        Me.Controls.Add(Me.lblrbnonofftemp)
        Me.Controls.Add(Me.lbltemp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formSettingsIP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Network Settings"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.gbxnetwork.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
