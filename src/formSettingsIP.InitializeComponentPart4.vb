Partial Class formSettingsIP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.txtpt71.Size = New System.Drawing.Size(38, 20)
        Me.txtpt71.TabIndex = 3066
        Me.txtpt71.Text = "10071"
        Me.txtpt71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt70.Enabled = False
        Me.txtpt70.Location = New System.Drawing.Point(432, 350)
        Me.txtpt70.MaxLength = 5
        Me.txtpt70.Name = "txtpt70"
        Me.txtpt70.Size = New System.Drawing.Size(38, 20)
        Me.txtpt70.TabIndex = 3065
        Me.txtpt70.Text = "10070"
        Me.txtpt70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt69.Enabled = False
        Me.txtpt69.Location = New System.Drawing.Point(432, 322)
        Me.txtpt69.MaxLength = 5
        Me.txtpt69.Name = "txtpt69"
        Me.txtpt69.Size = New System.Drawing.Size(38, 20)
        Me.txtpt69.TabIndex = 3064
        Me.txtpt69.Text = "10069"
        Me.txtpt69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt68.Enabled = False
        Me.txtpt68.Location = New System.Drawing.Point(432, 294)
        Me.txtpt68.MaxLength = 5
        Me.txtpt68.Name = "txtpt68"
        Me.txtpt68.Size = New System.Drawing.Size(38, 20)
        Me.txtpt68.TabIndex = 3063
        Me.txtpt68.Text = "10068"
        Me.txtpt68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt67.Enabled = False
        Me.txtpt67.Location = New System.Drawing.Point(432, 266)
        Me.txtpt67.MaxLength = 5
        Me.txtpt67.Name = "txtpt67"
        Me.txtpt67.Size = New System.Drawing.Size(38, 20)
        Me.txtpt67.TabIndex = 3062
        Me.txtpt67.Text = "10067"
        Me.txtpt67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt66.Enabled = False
        Me.txtpt66.Location = New System.Drawing.Point(432, 238)
        Me.txtpt66.MaxLength = 5
        Me.txtpt66.Name = "txtpt66"
        Me.txtpt66.Size = New System.Drawing.Size(38, 20)
        Me.txtpt66.TabIndex = 3061
        Me.txtpt66.Text = "10066"
        Me.txtpt66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt65.Enabled = False
        Me.txtpt65.Location = New System.Drawing.Point(432, 209)
        Me.txtpt65.MaxLength = 5
        Me.txtpt65.Name = "txtpt65"
        Me.txtpt65.Size = New System.Drawing.Size(38, 20)
        Me.txtpt65.TabIndex = 3060
        Me.txtpt65.Text = "10065"
        Me.txtpt65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt64.Enabled = False
        Me.txtpt64.Location = New System.Drawing.Point(432, 181)
        Me.txtpt64.MaxLength = 5
        Me.txtpt64.Name = "txtpt64"
        Me.txtpt64.Size = New System.Drawing.Size(38, 20)
        Me.txtpt64.TabIndex = 3059
        Me.txtpt64.Text = "10064"
        Me.txtpt64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt63.Enabled = False
        Me.txtpt63.Location = New System.Drawing.Point(432, 153)
        Me.txtpt63.MaxLength = 5
        Me.txtpt63.Name = "txtpt63"
        Me.txtpt63.Size = New System.Drawing.Size(38, 20)
        Me.txtpt63.TabIndex = 3058
        Me.txtpt63.Text = "10063"
        Me.txtpt63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt62.Enabled = False
        Me.txtpt62.Location = New System.Drawing.Point(432, 122)
        Me.txtpt62.MaxLength = 5
        Me.txtpt62.Name = "txtpt62"
        Me.txtpt62.Size = New System.Drawing.Size(38, 20)
        Me.txtpt62.TabIndex = 3057
        Me.txtpt62.Text = "10062"
        Me.txtpt62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt61.Enabled = False
        Me.txtpt61.Location = New System.Drawing.Point(432, 94)
        Me.txtpt61.MaxLength = 5
        Me.txtpt61.Name = "txtpt61"
        Me.txtpt61.Size = New System.Drawing.Size(38, 20)
        Me.txtpt61.TabIndex = 3056
        Me.txtpt61.Text = "10061"
        Me.txtpt61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt90.Enabled = False
        Me.txtpt90.Location = New System.Drawing.Point(681, 491)
        Me.txtpt90.MaxLength = 5
        Me.txtpt90.Name = "txtpt90"
        Me.txtpt90.Size = New System.Drawing.Size(38, 20)
        Me.txtpt90.TabIndex = 3085
        Me.txtpt90.Text = "10090"
        Me.txtpt90.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt89.Enabled = False
        Me.txtpt89.Location = New System.Drawing.Point(681, 463)
        Me.txtpt89.MaxLength = 5
        Me.txtpt89.Name = "txtpt89"
        Me.txtpt89.Size = New System.Drawing.Size(38, 20)
        Me.txtpt89.TabIndex = 3084
        Me.txtpt89.Text = "10089"
        Me.txtpt89.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt88.Enabled = False
        Me.txtpt88.Location = New System.Drawing.Point(681, 435)
        Me.txtpt88.MaxLength = 5
        Me.txtpt88.Name = "txtpt88"
        Me.txtpt88.Size = New System.Drawing.Size(38, 20)
        Me.txtpt88.TabIndex = 3083
        Me.txtpt88.Text = "10088"
        Me.txtpt88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt87.Enabled = False
        Me.txtpt87.Location = New System.Drawing.Point(681, 407)
        Me.txtpt87.MaxLength = 5
        Me.txtpt87.Name = "txtpt87"
        Me.txtpt87.Size = New System.Drawing.Size(38, 20)
        Me.txtpt87.TabIndex = 3082
        Me.txtpt87.Text = "10087"
        Me.txtpt87.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt86.Enabled = False
        Me.txtpt86.Location = New System.Drawing.Point(681, 379)
        Me.txtpt86.MaxLength = 5
        Me.txtpt86.Name = "txtpt86"
        Me.txtpt86.Size = New System.Drawing.Size(38, 20)
        Me.txtpt86.TabIndex = 3081
        Me.txtpt86.Text = "10086"
        Me.txtpt86.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt85.Enabled = False
        Me.txtpt85.Location = New System.Drawing.Point(681, 351)
        Me.txtpt85.MaxLength = 5
        Me.txtpt85.Name = "txtpt85"
        Me.txtpt85.Size = New System.Drawing.Size(38, 20)
        Me.txtpt85.TabIndex = 3080
        Me.txtpt85.Text = "10085"
        Me.txtpt85.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt84.Enabled = False
        Me.txtpt84.Location = New System.Drawing.Point(681, 323)
        Me.txtpt84.MaxLength = 5
        Me.txtpt84.Name = "txtpt84"
        Me.txtpt84.Size = New System.Drawing.Size(38, 20)
        Me.txtpt84.TabIndex = 3079
        Me.txtpt84.Text = "10084"
        Me.txtpt84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt83.Enabled = False
        Me.txtpt83.Location = New System.Drawing.Point(681, 295)
        Me.txtpt83.MaxLength = 5
        Me.txtpt83.Name = "txtpt83"
        Me.txtpt83.Size = New System.Drawing.Size(38, 20)
        Me.txtpt83.TabIndex = 3078
        Me.txtpt83.Text = "10083"
        Me.txtpt83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt82.Enabled = False
        Me.txtpt82.Location = New System.Drawing.Point(681, 267)
        Me.txtpt82.MaxLength = 5
        Me.txtpt82.Name = "txtpt82"
        Me.txtpt82.Size = New System.Drawing.Size(38, 20)
        Me.txtpt82.TabIndex = 3077
        Me.txtpt82.Text = "10082"
        Me.txtpt82.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt81.Enabled = False
        Me.txtpt81.Location = New System.Drawing.Point(681, 239)
        Me.txtpt81.MaxLength = 5
        Me.txtpt81.Name = "txtpt81"
        Me.txtpt81.Size = New System.Drawing.Size(38, 20)
        Me.txtpt81.TabIndex = 3076
        Me.txtpt81.Text = "10081"
        Me.txtpt81.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt80.Enabled = False
        Me.txtpt80.Location = New System.Drawing.Point(681, 211)
        Me.txtpt80.MaxLength = 5
        Me.txtpt80.Name = "txtpt80"
        Me.txtpt80.Size = New System.Drawing.Size(38, 20)
        Me.txtpt80.TabIndex = 3075
        Me.txtpt80.Text = "10080"
        Me.txtpt80.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt79.Enabled = False
        Me.txtpt79.Location = New System.Drawing.Point(681, 183)
        Me.txtpt79.MaxLength = 5
        Me.txtpt79.Name = "txtpt79"
        Me.txtpt79.Size = New System.Drawing.Size(38, 20)
        Me.txtpt79.TabIndex = 3074
        Me.txtpt79.Text = "10079"
        Me.txtpt79.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt78.Enabled = False
        Me.txtpt78.Location = New System.Drawing.Point(681, 155)
        Me.txtpt78.MaxLength = 5
        Me.txtpt78.Name = "txtpt78"
        Me.txtpt78.Size = New System.Drawing.Size(38, 20)
        Me.txtpt78.TabIndex = 3073
        Me.txtpt78.Text = "10078"
        Me.txtpt78.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt77.Enabled = False
        Me.txtpt77.Location = New System.Drawing.Point(681, 126)
        Me.txtpt77.MaxLength = 5
        Me.txtpt77.Name = "txtpt77"
        Me.txtpt77.Size = New System.Drawing.Size(38, 20)
        Me.txtpt77.TabIndex = 3072
        Me.txtpt77.Text = "10077"
        Me.txtpt77.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt76.Enabled = False
        Me.txtpt76.Location = New System.Drawing.Point(681, 98)
        Me.txtpt76.MaxLength = 5
        Me.txtpt76.Name = "txtpt76"
        Me.txtpt76.Size = New System.Drawing.Size(38, 20)
        Me.txtpt76.TabIndex = 3071
        Me.txtpt76.Text = "10076"
        Me.txtpt76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt100.Enabled = False
        Me.txtpt100.Location = New System.Drawing.Point(927, 350)
        Me.txtpt100.MaxLength = 5
        Me.txtpt100.Name = "txtpt100"
        Me.txtpt100.Size = New System.Drawing.Size(38, 20)
        Me.txtpt100.TabIndex = 3095
        Me.txtpt100.Text = "10100"
        Me.txtpt100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt99.Enabled = False
        Me.txtpt99.Location = New System.Drawing.Point(927, 322)
        Me.txtpt99.MaxLength = 5
        Me.txtpt99.Name = "txtpt99"
        Me.txtpt99.Size = New System.Drawing.Size(38, 20)
        Me.txtpt99.TabIndex = 3094
        Me.txtpt99.Text = "10099"
        Me.txtpt99.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt98.Enabled = False
        Me.txtpt98.Location = New System.Drawing.Point(927, 294)
        Me.txtpt98.MaxLength = 5
        Me.txtpt98.Name = "txtpt98"
        Me.txtpt98.Size = New System.Drawing.Size(38, 20)
        Me.txtpt98.TabIndex = 3093
        Me.txtpt98.Text = "10098"
        Me.txtpt98.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt97.Enabled = False
        Me.txtpt97.Location = New System.Drawing.Point(927, 266)
        Me.txtpt97.MaxLength = 5
        Me.txtpt97.Name = "txtpt97"
        Me.txtpt97.Size = New System.Drawing.Size(38, 20)
        Me.txtpt97.TabIndex = 3092
        Me.txtpt97.Text = "10097"
        Me.txtpt97.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt96.Enabled = False
        Me.txtpt96.Location = New System.Drawing.Point(927, 238)
        Me.txtpt96.MaxLength = 5
        Me.txtpt96.Name = "txtpt96"
        Me.txtpt96.Size = New System.Drawing.Size(38, 20)
        Me.txtpt96.TabIndex = 3091
        Me.txtpt96.Text = "10096"
        Me.txtpt96.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt95.Enabled = False
        Me.txtpt95.Location = New System.Drawing.Point(927, 210)
        Me.txtpt95.MaxLength = 5
        Me.txtpt95.Name = "txtpt95"
        Me.txtpt95.Size = New System.Drawing.Size(38, 20)
        Me.txtpt95.TabIndex = 3090
        Me.txtpt95.Text = "10095"
        Me.txtpt95.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt94.Enabled = False
        Me.txtpt94.Location = New System.Drawing.Point(927, 182)
        Me.txtpt94.MaxLength = 5
        Me.txtpt94.Name = "txtpt94"
        Me.txtpt94.Size = New System.Drawing.Size(38, 20)
        Me.txtpt94.TabIndex = 3089
        Me.txtpt94.Text = "10094"
        Me.txtpt94.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt93.Enabled = False
        Me.txtpt93.Location = New System.Drawing.Point(927, 154)
        Me.txtpt93.MaxLength = 5
        Me.txtpt93.Name = "txtpt93"
        Me.txtpt93.Size = New System.Drawing.Size(38, 20)
        Me.txtpt93.TabIndex = 3088
        Me.txtpt93.Text = "10093"
        Me.txtpt93.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt92.Enabled = False
        Me.txtpt92.Location = New System.Drawing.Point(927, 126)
        Me.txtpt92.MaxLength = 5
        Me.txtpt92.Name = "txtpt92"
        Me.txtpt92.Size = New System.Drawing.Size(38, 20)
        Me.txtpt92.TabIndex = 3087
        Me.txtpt92.Text = "10092"
        Me.txtpt92.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtpt91.Enabled = False
        Me.txtpt91.Location = New System.Drawing.Point(927, 98)
        Me.txtpt91.MaxLength = 5
        Me.txtpt91.Name = "txtpt91"
        Me.txtpt91.Size = New System.Drawing.Size(38, 20)
        Me.txtpt91.TabIndex = 3086
        Me.txtpt91.Text = "10091"
        Me.txtpt91.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GroupBox1.Controls.Add(Me.rbnlenient)
        Me.GroupBox1.Controls.Add(Me.rbnstrict)
        Me.GroupBox1.Location = New System.Drawing.Point(29, 113)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 42)
        Me.GroupBox1.TabIndex = 3000
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pause Policy"
        Me.rbnlenient.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbnlenient.Enabled = False
        Me.rbnlenient.Location = New System.Drawing.Point(21, 19)
        Me.rbnlenient.Name = "rbnlenient"
        Me.rbnlenient.Size = New System.Drawing.Size(60, 15)
        Me.rbnlenient.TabIndex = 3000
        Me.rbnlenient.Text = "Lenient"
        Me.rbnstrict.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbnstrict.Enabled = False
        Me.rbnstrict.Location = New System.Drawing.Point(102, 19)
        Me.rbnstrict.Name = "rbnstrict"
        Me.rbnstrict.Size = New System.Drawing.Size(60, 15)
        Me.rbnstrict.TabIndex = 3000
        Me.rbnstrict.Text = "Strict"
        Me.gbxnetwork.Controls.Add(Me.rbnoff)
        Me.gbxnetwork.Controls.Add(Me.rbnon)
        Me.gbxnetwork.Location = New System.Drawing.Point(29, 65)
        Me.gbxnetwork.Name = "gbxnetwork"
        Me.gbxnetwork.Size = New System.Drawing.Size(181, 42)
        Me.gbxnetwork.TabIndex = 3000
        Me.gbxnetwork.TabStop = False
        Me.gbxnetwork.Text = "Server Control"
        Me.rbnoff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbnoff.Location = New System.Drawing.Point(21, 16)
        Me.rbnoff.Name = "rbnoff"
        Me.rbnoff.Size = New System.Drawing.Size(60, 16)
        Me.rbnoff.TabIndex = 3000
        Me.rbnoff.Text = "Off"
        Me.rbnon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbnon.Location = New System.Drawing.Point(102, 16)
        Me.rbnon.Name = "rbnon"
        Me.rbnon.Size = New System.Drawing.Size(60, 13)
        Me.rbnon.TabIndex = 3000
        Me.rbnon.Text = "On"
        Me.lblrbnonofftemp.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblrbnonofftemp.Location = New System.Drawing.Point(337, 41)
        Me.lblrbnonofftemp.Name = "lblrbnonofftemp"
        Me.lblrbnonofftemp.Size = New System.Drawing.Size(37, 21)
        Me.lblrbnonofftemp.TabIndex = 184
        Me.lblrbnstrictlenienttemp.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblrbnstrictlenienttemp.Location = New System.Drawing.Point(349, 34)
        Me.lblrbnstrictlenienttemp.Name = "lblrbnstrictlenienttemp"
        Me.lblrbnstrictlenienttemp.Size = New System.Drawing.Size(37, 16)
        Me.lblrbnstrictlenienttemp.TabIndex = 186
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(583, 57)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(90, 30)
        Me.Label52.TabIndex = 242
        Me.Label52.Text = "Computer IP Address"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Location = New System.Drawing.Point(89, 199)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(90, 30)
        Me.Label56.TabIndex = 244
        Me.Label56.Text = "Computer IP Address"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(829, 57)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(90, 30)
        Me.Label54.TabIndex = 246
        Me.Label54.Text = "Computer IP Address"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.Location = New System.Drawing.Point(21, 73)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(984, 580)
        Me.TabControl1.TabIndex = 1001
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.txtipgateway)
        Me.TabPage1.Controls.Add(Me.chkreboot)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.txtpt50)
        Me.TabPage1.Controls.Add(Me.txtpt49)
        Me.TabPage1.Controls.Add(Me.txtpt48)
        Me.TabPage1.Controls.Add(Me.txtpt47)
        Me.TabPage1.Controls.Add(Me.txtpt46)
        Me.TabPage1.Controls.Add(Me.txtpt45)
        Me.TabPage1.Controls.Add(Me.txtpt44)
        Me.TabPage1.Controls.Add(Me.txtpt43)
        Me.TabPage1.Controls.Add(Me.txtpt42)
        Me.TabPage1.Controls.Add(Me.txtpt41)
        Me.TabPage1.Controls.Add(Me.txtpt40)
        Me.TabPage1.Controls.Add(Me.txtpt39)
        Me.TabPage1.Controls.Add(Me.txtpt38)
        Me.TabPage1.Controls.Add(Me.txtpt37)
        Me.TabPage1.Controls.Add(Me.txtpt36)
        Me.TabPage1.Controls.Add(Me.txtpt35)
        Me.TabPage1.Controls.Add(Me.txtpt34)
        Me.TabPage1.Controls.Add(Me.txtpt33)
        Me.TabPage1.Controls.Add(Me.txtpt32)
        Me.TabPage1.Controls.Add(Me.txtpt31)
        Me.TabPage1.Controls.Add(Me.txtpt30)
        Me.TabPage1.Controls.Add(Me.txtpt29)
        Me.TabPage1.Controls.Add(Me.txtpt28)
        Me.TabPage1.Controls.Add(Me.txtpt27)
        Me.TabPage1.Controls.Add(Me.txtpt26)
        Me.TabPage1.Controls.Add(Me.txtpt25)
        Me.TabPage1.Controls.Add(Me.txtpt24)
        Me.TabPage1.Controls.Add(Me.txtpt23)
        Me.TabPage1.Controls.Add(Me.txtpt22)
        Me.TabPage1.Controls.Add(Me.txtpt21)
        Me.TabPage1.Controls.Add(Me.txtpt20)
        Me.TabPage1.Controls.Add(Me.txtpt19)
        Me.TabPage1.Controls.Add(Me.txtpt18)
        Me.TabPage1.Controls.Add(Me.txtpt17)
        Me.TabPage1.Controls.Add(Me.txtpt16)
        Me.TabPage1.Controls.Add(Me.txtpt15)
        Me.TabPage1.Controls.Add(Me.txtpt14)
        Me.TabPage1.Controls.Add(Me.txtpt13)
        Me.TabPage1.Controls.Add(Me.txtpt12)
        Me.TabPage1.Controls.Add(Me.txtpt11)
        Me.TabPage1.Controls.Add(Me.txtpt10)
        Me.TabPage1.Controls.Add(Me.txtpt9)
        Me.TabPage1.Controls.Add(Me.txtpt8)
        Me.TabPage1.Controls.Add(Me.txtpt7)
        Me.TabPage1.Controls.Add(Me.txtpt6)
        Me.TabPage1.Controls.Add(Me.txtpt5)
        Me.TabPage1.Controls.Add(Me.txtpt4)
        Me.TabPage1.Controls.Add(Me.txtpt3)
        Me.TabPage1.Controls.Add(Me.txtpt2)
        Me.TabPage1.Controls.Add(Me.txtpt1)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.txtclientpassword)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.gbxnetwork)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.txtIp10)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.txtIp9)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.txtIp8)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.txtIp7)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txtIp6)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtIp5)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.txtIp4)
        Me.TabPage1.Controls.Add(Me.txtIp20)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtIp3)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtIp2)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtIp1)
        Me.TabPage1.Controls.Add(Me.txtIp47)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtIp15)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.txtIp14)
        Me.TabPage1.Controls.Add(Me.txtIp13)
        Me.TabPage1.Controls.Add(Me.txtIp22)
        Me.TabPage1.Controls.Add(Me.txtIp12)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.txtIp11)
        Me.TabPage1.Controls.Add(Me.txtIp30)
        Me.TabPage1.Controls.Add(Me.txtIp23)
        Me.TabPage1.Controls.Add(Me.txtIp29)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.txtIp28)
        Me.TabPage1.Controls.Add(Me.txtIp27)
        Me.TabPage1.Controls.Add(Me.txtIp26)
        Me.TabPage1.Controls.Add(Me.txtIp21)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtIp25)
        Me.TabPage1.Controls.Add(Me.txtIp19)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtIp24)
        Me.TabPage1.Controls.Add(Me.txtIp18)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.txtIp17)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.txtIp16)
        Me.TabPage1.Controls.Add(Me.txtIp46)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.txtIp45)
        Me.TabPage1.Controls.Add(Me.txtIp44)
        Me.TabPage1.Controls.Add(Me.txtIp43)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.txtIp42)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.txtIp41)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.txtIp40)
        Me.TabPage1.Controls.Add(Me.txtnc)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.txtIp39)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.txtIp38)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.txtIp37)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.txtIp36)
        Me.TabPage1.Controls.Add(Me.txtptbroadcast)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.txtIp35)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.txtIp34)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.txtIp33)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.txtIp32)
        Me.TabPage1.Controls.Add(Me.lblClientNumbers)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.txtIp31)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.txtIp50)
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.txtIp49)
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.txtIp48)
        Me.TabPage1.Controls.Add(Me.txtipserver)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(976, 554)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1 To 50"
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Location = New System.Drawing.Point(748, 399)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(109, 20)
        Me.Label50.TabIndex = 3057
        Me.Label50.Text = "Gateway IP Address"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkreboot.Location = New System.Drawing.Point(30, 165)
        Me.chkreboot.Name = "chkreboot"
        Me.chkreboot.Size = New System.Drawing.Size(211, 24)
        Me.chkreboot.TabIndex = 3055
        Me.chkreboot.Text = "Reboot Client when logging timer out"
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Location = New System.Drawing.Point(929, 57)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(40, 30)
        Me.Label63.TabIndex = 3054
        Me.Label63.Text = "Server Port"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(681, 57)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 30)
        Me.Label55.TabIndex = 3053
        Me.Label55.Text = "Server Port"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Location = New System.Drawing.Point(433, 57)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(40, 30)
        Me.Label53.TabIndex = 3052
        Me.Label53.Text = "Server Port"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(186, 199)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 30)
        Me.Label51.TabIndex = 3051
        Me.Label51.Text = "Server Port"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(748, 484)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(109, 27)
        Me.Label22.TabIndex = 248
        Me.Label22.Text = "Client Access Password"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TabPage2.Controls.Add(Me.Label112)
        Me.TabPage2.Controls.Add(Me.Label68)
        Me.TabPage2.Controls.Add(Me.Label66)
        Me.TabPage2.Controls.Add(Me.Label64)
        Me.TabPage2.Controls.Add(Me.txtpt100)
        Me.TabPage2.Controls.Add(Me.txtpt99)
        Me.TabPage2.Controls.Add(Me.txtpt98)
        Me.TabPage2.Controls.Add(Me.txtpt97)
        Me.TabPage2.Controls.Add(Me.txtpt96)
        Me.TabPage2.Controls.Add(Me.txtpt95)
        Me.TabPage2.Controls.Add(Me.txtpt94)
        Me.TabPage2.Controls.Add(Me.txtpt93)
        Me.TabPage2.Controls.Add(Me.txtpt92)
        Me.TabPage2.Controls.Add(Me.txtpt91)
        Me.TabPage2.Controls.Add(Me.txtpt90)
        Me.TabPage2.Controls.Add(Me.txtpt89)
        Me.TabPage2.Controls.Add(Me.txtpt88)
        Me.TabPage2.Controls.Add(Me.txtpt87)
        Me.TabPage2.Controls.Add(Me.txtpt86)
        Me.TabPage2.Controls.Add(Me.txtpt85)
        Me.TabPage2.Controls.Add(Me.txtpt84)
        Me.TabPage2.Controls.Add(Me.txtpt83)
        Me.TabPage2.Controls.Add(Me.txtpt82)
        Me.TabPage2.Controls.Add(Me.txtpt81)
        Me.TabPage2.Controls.Add(Me.txtpt80)
        Me.TabPage2.Controls.Add(Me.txtpt79)
        Me.TabPage2.Controls.Add(Me.txtpt78)
        Me.TabPage2.Controls.Add(Me.txtpt77)
        Me.TabPage2.Controls.Add(Me.txtpt76)
        Me.TabPage2.Controls.Add(Me.txtpt75)
        Me.TabPage2.Controls.Add(Me.txtpt74)
        Me.TabPage2.Controls.Add(Me.txtpt73)
        Me.TabPage2.Controls.Add(Me.txtpt72)
        Me.TabPage2.Controls.Add(Me.txtpt71)
        Me.TabPage2.Controls.Add(Me.txtpt70)
        Me.TabPage2.Controls.Add(Me.txtpt69)
        Me.TabPage2.Controls.Add(Me.txtpt68)
        Me.TabPage2.Controls.Add(Me.txtpt67)
        Me.TabPage2.Controls.Add(Me.txtpt66)
        Me.TabPage2.Controls.Add(Me.txtpt65)
        Me.TabPage2.Controls.Add(Me.txtpt64)
        Me.TabPage2.Controls.Add(Me.txtpt63)
        Me.TabPage2.Controls.Add(Me.txtpt62)
        Me.TabPage2.Controls.Add(Me.txtpt61)
        Me.TabPage2.Controls.Add(Me.txtpt60)
        Me.TabPage2.Controls.Add(Me.txtpt59)
        Me.TabPage2.Controls.Add(Me.txtpt58)
        Me.TabPage2.Controls.Add(Me.txtpt57)
        Me.TabPage2.Controls.Add(Me.txtpt56)
        Me.TabPage2.Controls.Add(Me.txtpt55)
        Me.TabPage2.Controls.Add(Me.txtpt54)
        Me.TabPage2.Controls.Add(Me.txtpt53)
        Me.TabPage2.Controls.Add(Me.txtpt52)
        Me.TabPage2.Controls.Add(Me.txtpt51)
        Me.TabPage2.Controls.Add(Me.Label65)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.Label69)
        Me.TabPage2.Controls.Add(Me.txtIp60)
        Me.TabPage2.Controls.Add(Me.Label70)
        Me.TabPage2.Controls.Add(Me.Label71)
    End Sub

End Class
