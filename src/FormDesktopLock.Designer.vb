<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDesktopLock
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents gbxDrives As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxa As System.Windows.Forms.CheckBox
    Friend WithEvents cbxc As System.Windows.Forms.CheckBox
    Friend WithEvents cbxb As System.Windows.Forms.CheckBox
    Friend WithEvents cbxe As System.Windows.Forms.CheckBox
    Friend WithEvents cbxd As System.Windows.Forms.CheckBox
    Friend WithEvents cbxk As System.Windows.Forms.CheckBox
    Friend WithEvents cbxm As System.Windows.Forms.CheckBox
    Friend WithEvents cbxl As System.Windows.Forms.CheckBox
    Friend WithEvents cbxo As System.Windows.Forms.CheckBox
    Friend WithEvents cbxn As System.Windows.Forms.CheckBox
    Friend WithEvents cbxf As System.Windows.Forms.CheckBox
    Friend WithEvents cbxh As System.Windows.Forms.CheckBox
    Friend WithEvents cbxg As System.Windows.Forms.CheckBox
    Friend WithEvents cbxj As System.Windows.Forms.CheckBox
    Friend WithEvents cbxi As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxf As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxh As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxg As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxi As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxa As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxc As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxb As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxe As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxd As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxk As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxm As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxl As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxo As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxn As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxj As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormDesktopLock))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBoxk = New System.Windows.Forms.CheckBox
        Me.CheckBoxm = New System.Windows.Forms.CheckBox
        Me.CheckBoxl = New System.Windows.Forms.CheckBox
        Me.CheckBoxo = New System.Windows.Forms.CheckBox
        Me.CheckBoxn = New System.Windows.Forms.CheckBox
        Me.CheckBoxf = New System.Windows.Forms.CheckBox
        Me.CheckBoxh = New System.Windows.Forms.CheckBox
        Me.CheckBoxg = New System.Windows.Forms.CheckBox
        Me.CheckBoxj = New System.Windows.Forms.CheckBox
        Me.CheckBoxi = New System.Windows.Forms.CheckBox
        Me.CheckBoxa = New System.Windows.Forms.CheckBox
        Me.CheckBoxc = New System.Windows.Forms.CheckBox
        Me.CheckBoxb = New System.Windows.Forms.CheckBox
        Me.CheckBoxe = New System.Windows.Forms.CheckBox
        Me.CheckBoxd = New System.Windows.Forms.CheckBox
        Me.gbxDrives = New System.Windows.Forms.GroupBox
        Me.cbxk = New System.Windows.Forms.CheckBox
        Me.cbxm = New System.Windows.Forms.CheckBox
        Me.cbxl = New System.Windows.Forms.CheckBox
        Me.cbxo = New System.Windows.Forms.CheckBox
        Me.cbxn = New System.Windows.Forms.CheckBox
        Me.cbxf = New System.Windows.Forms.CheckBox
        Me.cbxh = New System.Windows.Forms.CheckBox
        Me.cbxg = New System.Windows.Forms.CheckBox
        Me.cbxj = New System.Windows.Forms.CheckBox
        Me.cbxi = New System.Windows.Forms.CheckBox
        Me.cbxa = New System.Windows.Forms.CheckBox
        Me.cbxc = New System.Windows.Forms.CheckBox
        Me.cbxb = New System.Windows.Forms.CheckBox
        Me.cbxe = New System.Windows.Forms.CheckBox
        Me.cbxd = New System.Windows.Forms.CheckBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbxDrives.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.gbxDrives)
        Me.Panel1.Location = New System.Drawing.Point(27, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(511, 466)
        Me.Panel1.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(124, 40)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Show All Drives"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxk)
        Me.GroupBox1.Controls.Add(Me.CheckBoxm)
        Me.GroupBox1.Controls.Add(Me.CheckBoxl)
        Me.GroupBox1.Controls.Add(Me.CheckBoxo)
        Me.GroupBox1.Controls.Add(Me.CheckBoxn)
        Me.GroupBox1.Controls.Add(Me.CheckBoxf)
        Me.GroupBox1.Controls.Add(Me.CheckBoxh)
        Me.GroupBox1.Controls.Add(Me.CheckBoxg)
        Me.GroupBox1.Controls.Add(Me.CheckBoxj)
        Me.GroupBox1.Controls.Add(Me.CheckBoxi)
        Me.GroupBox1.Controls.Add(Me.CheckBoxa)
        Me.GroupBox1.Controls.Add(Me.CheckBoxc)
        Me.GroupBox1.Controls.Add(Me.CheckBoxb)
        Me.GroupBox1.Controls.Add(Me.CheckBoxe)
        Me.GroupBox1.Controls.Add(Me.CheckBoxd)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(124, 250)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(258, 164)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "No View On All Drives Except :"
        '
        'CheckBoxk
        '
        Me.CheckBoxk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxk.Enabled = False
        Me.CheckBoxk.Location = New System.Drawing.Point(181, 20)
        Me.CheckBoxk.Name = "CheckBoxk"
        Me.CheckBoxk.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxk.TabIndex = 17
        Me.CheckBoxk.Text = "K"
        '
        'CheckBoxm
        '
        Me.CheckBoxm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxm.Enabled = False
        Me.CheckBoxm.Location = New System.Drawing.Point(181, 72)
        Me.CheckBoxm.Name = "CheckBoxm"
        Me.CheckBoxm.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxm.TabIndex = 19
        Me.CheckBoxm.Text = "M"
        '
        'CheckBoxl
        '
        Me.CheckBoxl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxl.Enabled = False
        Me.CheckBoxl.Location = New System.Drawing.Point(181, 46)
        Me.CheckBoxl.Name = "CheckBoxl"
        Me.CheckBoxl.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxl.TabIndex = 18
        Me.CheckBoxl.Text = "L"
        '
        'CheckBoxo
        '
        Me.CheckBoxo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxo.Enabled = False
        Me.CheckBoxo.Location = New System.Drawing.Point(181, 124)
        Me.CheckBoxo.Name = "CheckBoxo"
        Me.CheckBoxo.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxo.TabIndex = 21
        Me.CheckBoxo.Text = "O"
        '
        'CheckBoxn
        '
        Me.CheckBoxn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxn.Enabled = False
        Me.CheckBoxn.Location = New System.Drawing.Point(181, 98)
        Me.CheckBoxn.Name = "CheckBoxn"
        Me.CheckBoxn.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxn.TabIndex = 20
        Me.CheckBoxn.Text = "N"
        '
        'CheckBoxf
        '
        Me.CheckBoxf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxf.Enabled = False
        Me.CheckBoxf.Location = New System.Drawing.Point(110, 20)
        Me.CheckBoxf.Name = "CheckBoxf"
        Me.CheckBoxf.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxf.TabIndex = 12
        Me.CheckBoxf.Text = "F"
        '
        'CheckBoxh
        '
        Me.CheckBoxh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxh.Enabled = False
        Me.CheckBoxh.Location = New System.Drawing.Point(110, 72)
        Me.CheckBoxh.Name = "CheckBoxh"
        Me.CheckBoxh.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxh.TabIndex = 14
        Me.CheckBoxh.Text = "H"
        '
        'CheckBoxg
        '
        Me.CheckBoxg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxg.Enabled = False
        Me.CheckBoxg.Location = New System.Drawing.Point(110, 46)
        Me.CheckBoxg.Name = "CheckBoxg"
        Me.CheckBoxg.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxg.TabIndex = 13
        Me.CheckBoxg.Text = "G"
        '
        'CheckBoxj
        '
        Me.CheckBoxj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxj.Enabled = False
        Me.CheckBoxj.Location = New System.Drawing.Point(110, 124)
        Me.CheckBoxj.Name = "CheckBoxj"
        Me.CheckBoxj.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxj.TabIndex = 16
        Me.CheckBoxj.Text = "J"
        '
        'CheckBoxi
        '
        Me.CheckBoxi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxi.Enabled = False
        Me.CheckBoxi.Location = New System.Drawing.Point(110, 98)
        Me.CheckBoxi.Name = "CheckBoxi"
        Me.CheckBoxi.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxi.TabIndex = 15
        Me.CheckBoxi.Text = "I"
        '
        'CheckBoxa
        '
        Me.CheckBoxa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxa.Enabled = False
        Me.CheckBoxa.Location = New System.Drawing.Point(39, 20)
        Me.CheckBoxa.Name = "CheckBoxa"
        Me.CheckBoxa.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxa.TabIndex = 7
        Me.CheckBoxa.Text = "A"
        '
        'CheckBoxc
        '
        Me.CheckBoxc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxc.Enabled = False
        Me.CheckBoxc.Location = New System.Drawing.Point(39, 72)
        Me.CheckBoxc.Name = "CheckBoxc"
        Me.CheckBoxc.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxc.TabIndex = 9
        Me.CheckBoxc.Text = "C"
        '
        'CheckBoxb
        '
        Me.CheckBoxb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxb.Enabled = False
        Me.CheckBoxb.Location = New System.Drawing.Point(39, 46)
        Me.CheckBoxb.Name = "CheckBoxb"
        Me.CheckBoxb.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxb.TabIndex = 8
        Me.CheckBoxb.Text = "B"
        '
        'CheckBoxe
        '
        Me.CheckBoxe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxe.Enabled = False
        Me.CheckBoxe.Location = New System.Drawing.Point(39, 124)
        Me.CheckBoxe.Name = "CheckBoxe"
        Me.CheckBoxe.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxe.TabIndex = 11
        Me.CheckBoxe.Text = "E"
        '
        'CheckBoxd
        '
        Me.CheckBoxd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxd.Enabled = False
        Me.CheckBoxd.Location = New System.Drawing.Point(39, 98)
        Me.CheckBoxd.Name = "CheckBoxd"
        Me.CheckBoxd.Size = New System.Drawing.Size(38, 24)
        Me.CheckBoxd.TabIndex = 10
        Me.CheckBoxd.Text = "D"
        '
        'gbxDrives
        '
        Me.gbxDrives.Controls.Add(Me.cbxk)
        Me.gbxDrives.Controls.Add(Me.cbxm)
        Me.gbxDrives.Controls.Add(Me.cbxl)
        Me.gbxDrives.Controls.Add(Me.cbxo)
        Me.gbxDrives.Controls.Add(Me.cbxn)
        Me.gbxDrives.Controls.Add(Me.cbxf)
        Me.gbxDrives.Controls.Add(Me.cbxh)
        Me.gbxDrives.Controls.Add(Me.cbxg)
        Me.gbxDrives.Controls.Add(Me.cbxj)
        Me.gbxDrives.Controls.Add(Me.cbxi)
        Me.gbxDrives.Controls.Add(Me.cbxa)
        Me.gbxDrives.Controls.Add(Me.cbxc)
        Me.gbxDrives.Controls.Add(Me.cbxb)
        Me.gbxDrives.Controls.Add(Me.cbxe)
        Me.gbxDrives.Controls.Add(Me.cbxd)
        Me.gbxDrives.Enabled = False
        Me.gbxDrives.Location = New System.Drawing.Point(124, 74)
        Me.gbxDrives.Name = "gbxDrives"
        Me.gbxDrives.Size = New System.Drawing.Size(258, 164)
        Me.gbxDrives.TabIndex = 7
        Me.gbxDrives.TabStop = False
        Me.gbxDrives.Text = "Hide All Drives Except :"
        '
        'cbxk
        '
        Me.cbxk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxk.Location = New System.Drawing.Point(181, 20)
        Me.cbxk.Name = "cbxk"
        Me.cbxk.Size = New System.Drawing.Size(38, 24)
        Me.cbxk.TabIndex = 17
        Me.cbxk.Text = "K"
        '
        'cbxm
        '
        Me.cbxm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxm.Location = New System.Drawing.Point(181, 72)
        Me.cbxm.Name = "cbxm"
        Me.cbxm.Size = New System.Drawing.Size(38, 24)
        Me.cbxm.TabIndex = 19
        Me.cbxm.Text = "M"
        '
        'cbxl
        '
        Me.cbxl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxl.Location = New System.Drawing.Point(181, 46)
        Me.cbxl.Name = "cbxl"
        Me.cbxl.Size = New System.Drawing.Size(38, 24)
        Me.cbxl.TabIndex = 18
        Me.cbxl.Text = "L"
        '
        'cbxo
        '
        Me.cbxo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxo.Location = New System.Drawing.Point(181, 124)
        Me.cbxo.Name = "cbxo"
        Me.cbxo.Size = New System.Drawing.Size(38, 24)
        Me.cbxo.TabIndex = 21
        Me.cbxo.Text = "O"
        '
        'cbxn
        '
        Me.cbxn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxn.Location = New System.Drawing.Point(181, 98)
        Me.cbxn.Name = "cbxn"
        Me.cbxn.Size = New System.Drawing.Size(38, 24)
        Me.cbxn.TabIndex = 20
        Me.cbxn.Text = "N"
        '
        'cbxf
        '
        Me.cbxf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxf.Location = New System.Drawing.Point(110, 20)
        Me.cbxf.Name = "cbxf"
        Me.cbxf.Size = New System.Drawing.Size(38, 24)
        Me.cbxf.TabIndex = 12
        Me.cbxf.Text = "F"
        '
        'cbxh
        '
        Me.cbxh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxh.Location = New System.Drawing.Point(110, 72)
        Me.cbxh.Name = "cbxh"
        Me.cbxh.Size = New System.Drawing.Size(38, 24)
        Me.cbxh.TabIndex = 14
        Me.cbxh.Text = "H"
        '
        'cbxg
        '
        Me.cbxg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxg.Location = New System.Drawing.Point(110, 46)
        Me.cbxg.Name = "cbxg"
        Me.cbxg.Size = New System.Drawing.Size(38, 24)
        Me.cbxg.TabIndex = 13
        Me.cbxg.Text = "G"
        '
        'cbxj
        '
        Me.cbxj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxj.Location = New System.Drawing.Point(110, 124)
        Me.cbxj.Name = "cbxj"
        Me.cbxj.Size = New System.Drawing.Size(38, 24)
        Me.cbxj.TabIndex = 16
        Me.cbxj.Text = "J"
        '
        'cbxi
        '
        Me.cbxi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxi.Location = New System.Drawing.Point(110, 98)
        Me.cbxi.Name = "cbxi"
        Me.cbxi.Size = New System.Drawing.Size(38, 24)
        Me.cbxi.TabIndex = 15
        Me.cbxi.Text = "I"
        '
        'cbxa
        '
        Me.cbxa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxa.Location = New System.Drawing.Point(39, 20)
        Me.cbxa.Name = "cbxa"
        Me.cbxa.Size = New System.Drawing.Size(38, 24)
        Me.cbxa.TabIndex = 7
        Me.cbxa.Text = "A"
        '
        'cbxc
        '
        Me.cbxc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxc.Location = New System.Drawing.Point(39, 72)
        Me.cbxc.Name = "cbxc"
        Me.cbxc.Size = New System.Drawing.Size(38, 24)
        Me.cbxc.TabIndex = 9
        Me.cbxc.Text = "C"
        '
        'cbxb
        '
        Me.cbxb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxb.Location = New System.Drawing.Point(39, 46)
        Me.cbxb.Name = "cbxb"
        Me.cbxb.Size = New System.Drawing.Size(38, 24)
        Me.cbxb.TabIndex = 8
        Me.cbxb.Text = "B"
        '
        'cbxe
        '
        Me.cbxe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxe.Location = New System.Drawing.Point(39, 124)
        Me.cbxe.Name = "cbxe"
        Me.cbxe.Size = New System.Drawing.Size(38, 24)
        Me.cbxe.TabIndex = 11
        Me.cbxe.Text = "E"
        '
        'cbxd
        '
        Me.cbxd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxd.Location = New System.Drawing.Point(39, 98)
        Me.cbxd.Name = "cbxd"
        Me.cbxd.Size = New System.Drawing.Size(38, 24)
        Me.cbxd.TabIndex = 10
        Me.cbxd.Text = "D"
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Location = New System.Drawing.Point(251, 640)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 24
        Me.btnSave.Text = "Apply"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(30, 500)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(512, 109)
        Me.Label1.TabIndex = 1000
        Me.Label1.Text = "Note : Modifying the registry can cause serious problems that may require reinsta" & _
            "llation of this computer's operating system.  It is strongly recommended to make" & _
            " a registry backup before using this utility. This utility cannot guarantee that" & _
            " this computer will be fully secured."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormDesktopLock
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(571, 706)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDesktopLock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hide Drives"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.gbxDrives.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
