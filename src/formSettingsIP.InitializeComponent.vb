Partial Public Class formSettingsIP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtIp10 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtIp9 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtIp8 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtIp7 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtIp6 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtIp5 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtIp4 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtIp3 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtIp2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtIp1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtIp15 = New System.Windows.Forms.TextBox
        Me.txtIp14 = New System.Windows.Forms.TextBox
        Me.txtIp13 = New System.Windows.Forms.TextBox
        Me.txtIp12 = New System.Windows.Forms.TextBox
        Me.txtIp11 = New System.Windows.Forms.TextBox
        Me.txtIp30 = New System.Windows.Forms.TextBox
        Me.txtIp29 = New System.Windows.Forms.TextBox
        Me.txtIp28 = New System.Windows.Forms.TextBox
        Me.txtIp27 = New System.Windows.Forms.TextBox
        Me.txtIp26 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtIp25 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtIp24 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtIp23 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtIp22 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtIp21 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtIp20 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtIp19 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtIp18 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtIp17 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtIp16 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtIp45 = New System.Windows.Forms.TextBox
        Me.txtIp44 = New System.Windows.Forms.TextBox
        Me.txtIp43 = New System.Windows.Forms.TextBox
        Me.txtIp42 = New System.Windows.Forms.TextBox
        Me.txtIp41 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtIp40 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtIp39 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtIp38 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtIp37 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtIp36 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtIp35 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtIp34 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtIp33 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtIp32 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtIp31 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtIp50 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtIp49 = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtIp48 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtIp47 = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtIp46 = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtptbroadcast = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtnc = New System.Windows.Forms.TextBox
        Me.lblClientNumbers = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtipserver = New System.Windows.Forms.TextBox
        Me.txtIp60 = New System.Windows.Forms.TextBox
        Me.txtIp59 = New System.Windows.Forms.TextBox
        Me.txtIp58 = New System.Windows.Forms.TextBox
        Me.txtIp57 = New System.Windows.Forms.TextBox
        Me.txtIp56 = New System.Windows.Forms.TextBox
        Me.txtIp55 = New System.Windows.Forms.TextBox
        Me.txtIp54 = New System.Windows.Forms.TextBox
        Me.txtIp70 = New System.Windows.Forms.TextBox
        Me.txtIp53 = New System.Windows.Forms.TextBox
        Me.txtIp52 = New System.Windows.Forms.TextBox
        Me.txtIp51 = New System.Windows.Forms.TextBox
        Me.txtIp97 = New System.Windows.Forms.TextBox
        Me.txtIp65 = New System.Windows.Forms.TextBox
        Me.txtIp64 = New System.Windows.Forms.TextBox
        Me.txtIp63 = New System.Windows.Forms.TextBox
        Me.txtIp72 = New System.Windows.Forms.TextBox
        Me.txtIp62 = New System.Windows.Forms.TextBox
        Me.txtIp61 = New System.Windows.Forms.TextBox
        Me.txtIp80 = New System.Windows.Forms.TextBox
        Me.txtIp73 = New System.Windows.Forms.TextBox
        Me.txtIp79 = New System.Windows.Forms.TextBox
        Me.txtIp78 = New System.Windows.Forms.TextBox
        Me.txtIp77 = New System.Windows.Forms.TextBox
        Me.txtIp76 = New System.Windows.Forms.TextBox
        Me.txtIp71 = New System.Windows.Forms.TextBox
        Me.txtIp75 = New System.Windows.Forms.TextBox
        Me.txtIp69 = New System.Windows.Forms.TextBox
        Me.txtIp74 = New System.Windows.Forms.TextBox
        Me.txtIp68 = New System.Windows.Forms.TextBox
        Me.txtIp67 = New System.Windows.Forms.TextBox
        Me.txtIp66 = New System.Windows.Forms.TextBox
        Me.txtIp96 = New System.Windows.Forms.TextBox
        Me.txtIp95 = New System.Windows.Forms.TextBox
        Me.txtIp94 = New System.Windows.Forms.TextBox
        Me.txtIp93 = New System.Windows.Forms.TextBox
        Me.txtIp92 = New System.Windows.Forms.TextBox
        Me.txtIp91 = New System.Windows.Forms.TextBox
        Me.txtIp90 = New System.Windows.Forms.TextBox
        Me.txtIp89 = New System.Windows.Forms.TextBox
        Me.txtIp88 = New System.Windows.Forms.TextBox
        Me.txtIp87 = New System.Windows.Forms.TextBox
        Me.txtIp86 = New System.Windows.Forms.TextBox
        Me.txtIp85 = New System.Windows.Forms.TextBox
        Me.txtIp84 = New System.Windows.Forms.TextBox
        Me.txtIp83 = New System.Windows.Forms.TextBox
        Me.txtIp82 = New System.Windows.Forms.TextBox
        Me.txtIp81 = New System.Windows.Forms.TextBox
        Me.txtIp100 = New System.Windows.Forms.TextBox
        Me.txtIp99 = New System.Windows.Forms.TextBox
        Me.txtIp98 = New System.Windows.Forms.TextBox
        Me.txtpt1 = New System.Windows.Forms.TextBox
        Me.txtpt2 = New System.Windows.Forms.TextBox
        Me.txtpt3 = New System.Windows.Forms.TextBox
        Me.txtpt6 = New System.Windows.Forms.TextBox
        Me.txtpt5 = New System.Windows.Forms.TextBox
        Me.txtpt4 = New System.Windows.Forms.TextBox
        Me.txtpt9 = New System.Windows.Forms.TextBox
        Me.txtpt8 = New System.Windows.Forms.TextBox
        Me.txtpt7 = New System.Windows.Forms.TextBox
        Me.txtpt10 = New System.Windows.Forms.TextBox
        Me.txtipgateway = New System.Windows.Forms.TextBox
        Me.txtclientpassword = New System.Windows.Forms.TextBox
        Me.txtpt20 = New System.Windows.Forms.TextBox
        Me.txtpt19 = New System.Windows.Forms.TextBox
        Me.txtpt18 = New System.Windows.Forms.TextBox
        Me.txtpt17 = New System.Windows.Forms.TextBox
        Me.txtpt16 = New System.Windows.Forms.TextBox
        Me.txtpt15 = New System.Windows.Forms.TextBox
        Me.txtpt14 = New System.Windows.Forms.TextBox
        Me.txtpt13 = New System.Windows.Forms.TextBox
        Me.txtpt12 = New System.Windows.Forms.TextBox
        Me.txtpt11 = New System.Windows.Forms.TextBox
        Me.txtpt25 = New System.Windows.Forms.TextBox
        Me.txtpt24 = New System.Windows.Forms.TextBox
        Me.txtpt23 = New System.Windows.Forms.TextBox
        Me.txtpt22 = New System.Windows.Forms.TextBox
        Me.txtpt21 = New System.Windows.Forms.TextBox
        Me.txtpt40 = New System.Windows.Forms.TextBox
        Me.txtpt39 = New System.Windows.Forms.TextBox
        Me.txtpt38 = New System.Windows.Forms.TextBox
        Me.txtpt37 = New System.Windows.Forms.TextBox
        Me.txtpt36 = New System.Windows.Forms.TextBox
        Me.txtpt35 = New System.Windows.Forms.TextBox
        Me.txtpt34 = New System.Windows.Forms.TextBox
        Me.txtpt33 = New System.Windows.Forms.TextBox
        Me.txtpt32 = New System.Windows.Forms.TextBox
        Me.txtpt31 = New System.Windows.Forms.TextBox
        Me.txtpt30 = New System.Windows.Forms.TextBox
        Me.txtpt29 = New System.Windows.Forms.TextBox
        Me.txtpt28 = New System.Windows.Forms.TextBox
        Me.txtpt27 = New System.Windows.Forms.TextBox
        Me.txtpt26 = New System.Windows.Forms.TextBox
        Me.txtpt50 = New System.Windows.Forms.TextBox
        Me.txtpt49 = New System.Windows.Forms.TextBox
        Me.txtpt48 = New System.Windows.Forms.TextBox
        Me.txtpt47 = New System.Windows.Forms.TextBox
        Me.txtpt46 = New System.Windows.Forms.TextBox
        Me.txtpt45 = New System.Windows.Forms.TextBox
        Me.txtpt44 = New System.Windows.Forms.TextBox
        Me.txtpt43 = New System.Windows.Forms.TextBox
        Me.txtpt42 = New System.Windows.Forms.TextBox
        Me.txtpt41 = New System.Windows.Forms.TextBox
        Me.txtpt60 = New System.Windows.Forms.TextBox
        Me.txtpt59 = New System.Windows.Forms.TextBox
        Me.txtpt58 = New System.Windows.Forms.TextBox
        Me.txtpt57 = New System.Windows.Forms.TextBox
        Me.txtpt56 = New System.Windows.Forms.TextBox
        Me.txtpt55 = New System.Windows.Forms.TextBox
        Me.txtpt54 = New System.Windows.Forms.TextBox
        Me.txtpt53 = New System.Windows.Forms.TextBox
        Me.txtpt52 = New System.Windows.Forms.TextBox
        Me.txtpt51 = New System.Windows.Forms.TextBox
        Me.txtpt75 = New System.Windows.Forms.TextBox
        Me.txtpt74 = New System.Windows.Forms.TextBox
        Me.txtpt73 = New System.Windows.Forms.TextBox
        Me.txtpt72 = New System.Windows.Forms.TextBox
        Me.txtpt71 = New System.Windows.Forms.TextBox
        Me.txtpt70 = New System.Windows.Forms.TextBox
        Me.txtpt69 = New System.Windows.Forms.TextBox
        Me.txtpt68 = New System.Windows.Forms.TextBox
        Me.txtpt67 = New System.Windows.Forms.TextBox
        Me.txtpt66 = New System.Windows.Forms.TextBox
        Me.txtpt65 = New System.Windows.Forms.TextBox
        Me.txtpt64 = New System.Windows.Forms.TextBox
        Me.txtpt63 = New System.Windows.Forms.TextBox
        Me.txtpt62 = New System.Windows.Forms.TextBox
        Me.txtpt61 = New System.Windows.Forms.TextBox
        Me.txtpt90 = New System.Windows.Forms.TextBox
        Me.txtpt89 = New System.Windows.Forms.TextBox
        Me.txtpt88 = New System.Windows.Forms.TextBox
        Me.txtpt87 = New System.Windows.Forms.TextBox
        Me.txtpt86 = New System.Windows.Forms.TextBox
        Me.txtpt85 = New System.Windows.Forms.TextBox
        Me.txtpt84 = New System.Windows.Forms.TextBox
        Me.txtpt83 = New System.Windows.Forms.TextBox
        Me.txtpt82 = New System.Windows.Forms.TextBox
        Me.txtpt81 = New System.Windows.Forms.TextBox
        Me.txtpt80 = New System.Windows.Forms.TextBox
        Me.txtpt79 = New System.Windows.Forms.TextBox
        Me.txtpt78 = New System.Windows.Forms.TextBox
        Me.txtpt77 = New System.Windows.Forms.TextBox
        Me.txtpt76 = New System.Windows.Forms.TextBox
        Me.txtpt100 = New System.Windows.Forms.TextBox
        Me.txtpt99 = New System.Windows.Forms.TextBox
        Me.txtpt98 = New System.Windows.Forms.TextBox
        Me.txtpt97 = New System.Windows.Forms.TextBox
        Me.txtpt96 = New System.Windows.Forms.TextBox
        Me.txtpt95 = New System.Windows.Forms.TextBox
        Me.txtpt94 = New System.Windows.Forms.TextBox
        Me.txtpt93 = New System.Windows.Forms.TextBox
        Me.txtpt92 = New System.Windows.Forms.TextBox
        Me.txtpt91 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbnlenient = New System.Windows.Forms.RadioButton
        Me.rbnstrict = New System.Windows.Forms.RadioButton
        Me.gbxnetwork = New System.Windows.Forms.GroupBox
        Me.rbnoff = New System.Windows.Forms.RadioButton
        Me.rbnon = New System.Windows.Forms.RadioButton
        Me.lblrbnonofftemp = New System.Windows.Forms.Label
        Me.lblrbnstrictlenienttemp = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label50 = New System.Windows.Forms.Label
        Me.chkreboot = New System.Windows.Forms.CheckBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.lbltemp = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.gbxnetwork.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtIp10
        '
        Me.txtIp10.Enabled = False
        Me.txtIp10.Location = New System.Drawing.Point(90, 489)
        Me.txtIp10.MaxLength = 15
        Me.txtIp10.Name = "txtIp10"
        Me.txtIp10.Size = New System.Drawing.Size(90, 20)
        Me.txtIp10.TabIndex = 61
        Me.txtIp10.Text = ""
        Me.txtIp10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp10, "Enter IP address of Client computer")
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(6, 489)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(75, 20)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "Computer 10"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp9
        '
        Me.txtIp9.Enabled = False
        Me.txtIp9.Location = New System.Drawing.Point(90, 461)
        Me.txtIp9.MaxLength = 15
        Me.txtIp9.Name = "txtIp9"
        Me.txtIp9.Size = New System.Drawing.Size(90, 20)
        Me.txtIp9.TabIndex = 59
        Me.txtIp9.Text = ""
        Me.txtIp9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp9, "Enter IP address of Client computer")
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(6, 461)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 20)
        Me.Label18.TabIndex = 58
        Me.Label18.Text = "Computer 9"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp8
        '
        Me.txtIp8.Enabled = False
        Me.txtIp8.Location = New System.Drawing.Point(90, 433)
        Me.txtIp8.MaxLength = 15
        Me.txtIp8.Name = "txtIp8"
        Me.txtIp8.Size = New System.Drawing.Size(90, 20)
        Me.txtIp8.TabIndex = 57
        Me.txtIp8.Text = ""
        Me.txtIp8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp8, "Enter IP address of Client computer")
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(6, 433)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(75, 20)
        Me.Label19.TabIndex = 56
        Me.Label19.Text = "Computer 8"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp7
        '
        Me.txtIp7.Enabled = False
        Me.txtIp7.Location = New System.Drawing.Point(90, 405)
        Me.txtIp7.MaxLength = 15
        Me.txtIp7.Name = "txtIp7"
        Me.txtIp7.Size = New System.Drawing.Size(90, 20)
        Me.txtIp7.TabIndex = 55
        Me.txtIp7.Text = ""
        Me.txtIp7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp7, "Enter IP address of Client computer")
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(6, 405)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 20)
        Me.Label20.TabIndex = 54
        Me.Label20.Text = "Computer 7"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp6
        '
        Me.txtIp6.Enabled = False
        Me.txtIp6.Location = New System.Drawing.Point(90, 377)
        Me.txtIp6.MaxLength = 15
        Me.txtIp6.Name = "txtIp6"
        Me.txtIp6.Size = New System.Drawing.Size(90, 20)
        Me.txtIp6.TabIndex = 53
        Me.txtIp6.Text = ""
        Me.txtIp6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp6, "Enter IP address of Client computer")
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(6, 377)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 20)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "Computer 6"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp5
        '
        Me.txtIp5.Enabled = False
        Me.txtIp5.Location = New System.Drawing.Point(90, 349)
        Me.txtIp5.MaxLength = 15
        Me.txtIp5.Name = "txtIp5"
        Me.txtIp5.Size = New System.Drawing.Size(90, 20)
        Me.txtIp5.TabIndex = 51
        Me.txtIp5.Text = ""
        Me.txtIp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp5, "Enter IP address of Client computer")
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(6, 349)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 20)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "Computer 5"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp4
        '
        Me.txtIp4.Enabled = False
        Me.txtIp4.Location = New System.Drawing.Point(90, 321)
        Me.txtIp4.MaxLength = 15
        Me.txtIp4.Name = "txtIp4"
        Me.txtIp4.Size = New System.Drawing.Size(90, 20)
        Me.txtIp4.TabIndex = 49
        Me.txtIp4.Text = ""
        Me.txtIp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp4, "Enter IP address of Client computer")
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(6, 321)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 20)
        Me.Label15.TabIndex = 48
        Me.Label15.Text = "Computer 4"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp3
        '
        Me.txtIp3.Enabled = False
        Me.txtIp3.Location = New System.Drawing.Point(90, 293)
        Me.txtIp3.MaxLength = 15
        Me.txtIp3.Name = "txtIp3"
        Me.txtIp3.Size = New System.Drawing.Size(90, 20)
        Me.txtIp3.TabIndex = 47
        Me.txtIp3.Text = ""
        Me.txtIp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp3, "Enter IP address of Client computer")
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(6, 293)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 20)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "Computer 3"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp2
        '
        Me.txtIp2.Enabled = False
        Me.txtIp2.Location = New System.Drawing.Point(90, 265)
        Me.txtIp2.MaxLength = 15
        Me.txtIp2.Name = "txtIp2"
        Me.txtIp2.Size = New System.Drawing.Size(90, 20)
        Me.txtIp2.TabIndex = 45
        Me.txtIp2.Text = ""
        Me.txtIp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp2, "Enter IP address of Client computer")
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(6, 265)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 20)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Computer 2"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp1
        '
        Me.txtIp1.Enabled = False
        Me.txtIp1.Location = New System.Drawing.Point(90, 237)
        Me.txtIp1.MaxLength = 15
        Me.txtIp1.Name = "txtIp1"
        Me.txtIp1.Size = New System.Drawing.Size(90, 20)
        Me.txtIp1.TabIndex = 43
        Me.txtIp1.Text = ""
        Me.txtIp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp1, "Enter IP address of Client computer")
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(6, 237)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 20)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Computer 1"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(252, 209)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 20)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Computer 15"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(252, 181)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 20)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Computer 14"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(252, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 20)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Computer 13"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(253, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 20)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Computer 12"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(253, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 20)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Computer 11"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp15
        '
        Me.txtIp15.Enabled = False
        Me.txtIp15.Location = New System.Drawing.Point(336, 209)
        Me.txtIp15.MaxLength = 15
        Me.txtIp15.Name = "txtIp15"
        Me.txtIp15.Size = New System.Drawing.Size(90, 20)
        Me.txtIp15.TabIndex = 72
        Me.txtIp15.Text = ""
        Me.txtIp15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp15, "Enter IP address of Client computer")
        '
        'txtIp14
        '
        Me.txtIp14.Enabled = False
        Me.txtIp14.Location = New System.Drawing.Point(336, 181)
        Me.txtIp14.MaxLength = 15
        Me.txtIp14.Name = "txtIp14"
        Me.txtIp14.Size = New System.Drawing.Size(90, 20)
        Me.txtIp14.TabIndex = 71
        Me.txtIp14.Text = ""
        Me.txtIp14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp14, "Enter IP address of Client computer")
        '
        'txtIp13
        '
        Me.txtIp13.Enabled = False
        Me.txtIp13.Location = New System.Drawing.Point(336, 153)
        Me.txtIp13.MaxLength = 15
        Me.txtIp13.Name = "txtIp13"
        Me.txtIp13.Size = New System.Drawing.Size(90, 20)
        Me.txtIp13.TabIndex = 70
        Me.txtIp13.Text = ""
        Me.txtIp13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp13, "Enter IP address of Client computer")
        '
        'txtIp12
        '
        Me.txtIp12.Enabled = False
        Me.txtIp12.Location = New System.Drawing.Point(336, 125)
        Me.txtIp12.MaxLength = 15
        Me.txtIp12.Name = "txtIp12"
        Me.txtIp12.Size = New System.Drawing.Size(90, 20)
        Me.txtIp12.TabIndex = 69
        Me.txtIp12.Text = ""
        Me.txtIp12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp12, "Enter IP address of Client computer")
        '
        'txtIp11
        '
        Me.txtIp11.Enabled = False
        Me.txtIp11.Location = New System.Drawing.Point(336, 97)
        Me.txtIp11.MaxLength = 15
        Me.txtIp11.Name = "txtIp11"
        Me.txtIp11.Size = New System.Drawing.Size(90, 20)
        Me.txtIp11.TabIndex = 68
        Me.txtIp11.Text = ""
        Me.txtIp11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp11, "Enter IP address of Client computer")
        '
        'txtIp30
        '
        Me.txtIp30.Enabled = False
        Me.txtIp30.Location = New System.Drawing.Point(584, 209)
        Me.txtIp30.MaxLength = 15
        Me.txtIp30.Name = "txtIp30"
        Me.txtIp30.Size = New System.Drawing.Size(90, 20)
        Me.txtIp30.TabIndex = 102
        Me.txtIp30.Text = ""
        Me.txtIp30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp30, "Enter IP address of Client computer")
        '
        'txtIp29
        '
        Me.txtIp29.Enabled = False
        Me.txtIp29.Location = New System.Drawing.Point(584, 181)
        Me.txtIp29.MaxLength = 15
        Me.txtIp29.Name = "txtIp29"
        Me.txtIp29.Size = New System.Drawing.Size(90, 20)
        Me.txtIp29.TabIndex = 101
        Me.txtIp29.Text = ""
        Me.txtIp29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp29, "Enter IP address of Client computer")
        '
        'txtIp28
        '
        Me.txtIp28.Enabled = False
        Me.txtIp28.Location = New System.Drawing.Point(584, 153)
        Me.txtIp28.MaxLength = 15
        Me.txtIp28.Name = "txtIp28"
        Me.txtIp28.Size = New System.Drawing.Size(90, 20)
        Me.txtIp28.TabIndex = 100
        Me.txtIp28.Text = ""
        Me.txtIp28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp28, "Enter IP address of Client computer")
        '
        'txtIp27
        '
        Me.txtIp27.Enabled = False
        Me.txtIp27.Location = New System.Drawing.Point(584, 125)
        Me.txtIp27.MaxLength = 15
        Me.txtIp27.Name = "txtIp27"
        Me.txtIp27.Size = New System.Drawing.Size(90, 20)
        Me.txtIp27.TabIndex = 99
        Me.txtIp27.Text = ""
        Me.txtIp27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp27, "Enter IP address of Client computer")
        '
        'txtIp26
        '
        Me.txtIp26.Enabled = False
        Me.txtIp26.Location = New System.Drawing.Point(584, 97)
        Me.txtIp26.MaxLength = 15
        Me.txtIp26.Name = "txtIp26"
        Me.txtIp26.Size = New System.Drawing.Size(90, 20)
        Me.txtIp26.TabIndex = 98
        Me.txtIp26.Text = ""
        Me.txtIp26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp26, "Enter IP address of Client computer")
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(501, 209)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 20)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "Computer 30"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(501, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 20)
        Me.Label7.TabIndex = 96
        Me.Label7.Text = "Computer 29"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(501, 153)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 20)
        Me.Label8.TabIndex = 95
        Me.Label8.Text = "Computer 28"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(501, 125)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 20)
        Me.Label9.TabIndex = 94
        Me.Label9.Text = "Computer 27"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(501, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 20)
        Me.Label10.TabIndex = 93
        Me.Label10.Text = "Computer 26"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp25
        '
        Me.txtIp25.Enabled = False
        Me.txtIp25.Location = New System.Drawing.Point(336, 489)
        Me.txtIp25.MaxLength = 15
        Me.txtIp25.Name = "txtIp25"
        Me.txtIp25.Size = New System.Drawing.Size(90, 20)
        Me.txtIp25.TabIndex = 92
        Me.txtIp25.Text = ""
        Me.txtIp25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp25, "Enter IP address of Client computer")
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(253, 489)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 20)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "Computer 25"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp24
        '
        Me.txtIp24.Enabled = False
        Me.txtIp24.Location = New System.Drawing.Point(336, 461)
        Me.txtIp24.MaxLength = 15
        Me.txtIp24.Name = "txtIp24"
        Me.txtIp24.Size = New System.Drawing.Size(90, 20)
        Me.txtIp24.TabIndex = 90
        Me.txtIp24.Text = ""
        Me.txtIp24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp24, "Enter IP address of Client computer")
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(253, 461)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(75, 20)
        Me.Label23.TabIndex = 89
        Me.Label23.Text = "Computer 24"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp23
        '
        Me.txtIp23.Enabled = False
        Me.txtIp23.Location = New System.Drawing.Point(336, 433)
        Me.txtIp23.MaxLength = 15
        Me.txtIp23.Name = "txtIp23"
        Me.txtIp23.Size = New System.Drawing.Size(90, 20)
        Me.txtIp23.TabIndex = 88
        Me.txtIp23.Text = ""
        Me.txtIp23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp23, "Enter IP address of Client computer")
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(253, 433)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 20)
        Me.Label24.TabIndex = 87
        Me.Label24.Text = "Computer 23"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp22
        '
        Me.txtIp22.Enabled = False
        Me.txtIp22.Location = New System.Drawing.Point(336, 405)
        Me.txtIp22.MaxLength = 15
        Me.txtIp22.Name = "txtIp22"
        Me.txtIp22.Size = New System.Drawing.Size(90, 20)
        Me.txtIp22.TabIndex = 86
        Me.txtIp22.Text = ""
        Me.txtIp22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp22, "Enter IP address of Client computer")
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(253, 405)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 20)
        Me.Label25.TabIndex = 85
        Me.Label25.Text = "Computer 22"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp21
        '
        Me.txtIp21.Enabled = False
        Me.txtIp21.Location = New System.Drawing.Point(336, 377)
        Me.txtIp21.MaxLength = 15
        Me.txtIp21.Name = "txtIp21"
        Me.txtIp21.Size = New System.Drawing.Size(90, 20)
        Me.txtIp21.TabIndex = 84
        Me.txtIp21.Text = ""
        Me.txtIp21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp21, "Enter IP address of Client computer")
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(253, 377)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 20)
        Me.Label26.TabIndex = 83
        Me.Label26.Text = "Computer 21"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp20
        '
        Me.txtIp20.Enabled = False
        Me.txtIp20.Location = New System.Drawing.Point(336, 349)
        Me.txtIp20.MaxLength = 15
        Me.txtIp20.Name = "txtIp20"
        Me.txtIp20.Size = New System.Drawing.Size(90, 20)
        Me.txtIp20.TabIndex = 82
        Me.txtIp20.Text = ""
        Me.txtIp20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp20, "Enter IP address of Client computer")
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(253, 349)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 20)
        Me.Label27.TabIndex = 81
        Me.Label27.Text = "Computer 20"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp19
        '
        Me.txtIp19.Enabled = False
        Me.txtIp19.Location = New System.Drawing.Point(336, 321)
        Me.txtIp19.MaxLength = 15
        Me.txtIp19.Name = "txtIp19"
        Me.txtIp19.Size = New System.Drawing.Size(90, 20)
        Me.txtIp19.TabIndex = 80
        Me.txtIp19.Text = ""
        Me.txtIp19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp19, "Enter IP address of Client computer")
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(253, 321)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 20)
        Me.Label28.TabIndex = 79
        Me.Label28.Text = "Computer 19"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp18
        '
        Me.txtIp18.Enabled = False
        Me.txtIp18.Location = New System.Drawing.Point(336, 293)
        Me.txtIp18.MaxLength = 15
        Me.txtIp18.Name = "txtIp18"
        Me.txtIp18.Size = New System.Drawing.Size(90, 20)
        Me.txtIp18.TabIndex = 78
        Me.txtIp18.Text = ""
        Me.txtIp18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp18, "Enter IP address of Client computer")
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(253, 293)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 20)
        Me.Label29.TabIndex = 77
        Me.Label29.Text = "Computer 18"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp17
        '
        Me.txtIp17.Enabled = False
        Me.txtIp17.Location = New System.Drawing.Point(336, 265)
        Me.txtIp17.MaxLength = 15
        Me.txtIp17.Name = "txtIp17"
        Me.txtIp17.Size = New System.Drawing.Size(90, 20)
        Me.txtIp17.TabIndex = 76
        Me.txtIp17.Text = ""
        Me.txtIp17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtIp17, "Enter IP address of Client computer")
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(253, 265)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(75, 20)
        Me.Label30.TabIndex = 75
        Me.Label30.Text = "Computer 17"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIp16
        '
        Me.txtIp16.Enabled = False
        Me.txtIp16.Location = New System.Drawing.Point(336, 237)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
