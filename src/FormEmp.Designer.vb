<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEmp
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtpasswordconfirm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnsubmit As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtoldpassword As System.Windows.Forms.TextBox
    Friend WithEvents txtnewpassword As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtpasswordconfirmadd As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtpassword As System.Windows.Forms.TextBox
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chkmonthly As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkitems As System.Windows.Forms.CheckBox
    Friend WithEvents chknetwork As System.Windows.Forms.CheckBox
    Friend WithEvents chkrates As System.Windows.Forms.CheckBox
    Friend WithEvents chkrestoredatabase As System.Windows.Forms.CheckBox
    Friend WithEvents chkeditdatabase As System.Windows.Forms.CheckBox
    Friend WithEvents chkemployees As System.Windows.Forms.CheckBox
    Friend WithEvents btnsaveprivileges As System.Windows.Forms.Button
    Friend WithEvents chkfreesession As System.Windows.Forms.CheckBox
    Friend WithEvents chkdesktop As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormEmp))
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtpasswordconfirm = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtoldpassword = New System.Windows.Forms.TextBox
        Me.btnsubmit = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtnewpassword = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtpasswordconfirmadd = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtpassword = New System.Windows.Forms.TextBox
        Me.txtname = New System.Windows.Forms.TextBox
        Me.btnadd = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btndelete = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.chkdesktop = New System.Windows.Forms.CheckBox
        Me.chkfreesession = New System.Windows.Forms.CheckBox
        Me.btnsaveprivileges = New System.Windows.Forms.Button
        Me.chkeditdatabase = New System.Windows.Forms.CheckBox
        Me.chkemployees = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkitems = New System.Windows.Forms.CheckBox
        Me.chknetwork = New System.Windows.Forms.CheckBox
        Me.chkrates = New System.Windows.Forms.CheckBox
        Me.chkmonthly = New System.Windows.Forms.CheckBox
        Me.chkrestoredatabase = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Location = New System.Drawing.Point(24, 272)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Confirm Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtpasswordconfirm
        '
        Me.txtpasswordconfirm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpasswordconfirm.Location = New System.Drawing.Point(152, 272)
        Me.txtpasswordconfirm.MaxLength = 8
        Me.txtpasswordconfirm.Name = "txtpasswordconfirm"
        Me.txtpasswordconfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpasswordconfirm.Size = New System.Drawing.Size(121, 20)
        Me.txtpasswordconfirm.TabIndex = 5
        Me.txtpasswordconfirm.Text = ""
        Me.txtpasswordconfirm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Location = New System.Drawing.Point(24, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Old Password"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Location = New System.Drawing.Point(24, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Employee Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtoldpassword
        '
        Me.txtoldpassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtoldpassword.Location = New System.Drawing.Point(152, 144)
        Me.txtoldpassword.MaxLength = 8
        Me.txtoldpassword.Name = "txtoldpassword"
        Me.txtoldpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtoldpassword.Size = New System.Drawing.Size(121, 20)
        Me.txtoldpassword.TabIndex = 2
        Me.txtoldpassword.Text = ""
        Me.txtoldpassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnsubmit
        '
        Me.btnsubmit.BackColor = System.Drawing.SystemColors.Control
        Me.btnsubmit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnsubmit.Location = New System.Drawing.Point(98, 368)
        Me.btnsubmit.Name = "btnsubmit"
        Me.btnsubmit.Size = New System.Drawing.Size(106, 23)
        Me.btnsubmit.TabIndex = 5
        Me.btnsubmit.Text = "Change Password"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Location = New System.Drawing.Point(24, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "New Password"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtnewpassword
        '
        Me.txtnewpassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnewpassword.Location = New System.Drawing.Point(152, 208)
        Me.txtnewpassword.MaxLength = 8
        Me.txtnewpassword.Name = "txtnewpassword"
        Me.txtnewpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtnewpassword.Size = New System.Drawing.Size(121, 20)
        Me.txtnewpassword.TabIndex = 4
        Me.txtnewpassword.Text = ""
        Me.txtnewpassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox1
        '
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(152, 80)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnsubmit)
        Me.Panel1.Controls.Add(Me.txtnewpassword)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtpasswordconfirm)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtoldpassword)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(333, 53)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(307, 418)
        Me.Panel1.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Location = New System.Drawing.Point(64, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 1011
        Me.Label5.Text = "Confirm Password"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtpasswordconfirmadd
        '
        Me.txtpasswordconfirmadd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpasswordconfirmadd.Location = New System.Drawing.Point(192, 222)
        Me.txtpasswordconfirmadd.MaxLength = 8
        Me.txtpasswordconfirmadd.Name = "txtpasswordconfirmadd"
        Me.txtpasswordconfirmadd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpasswordconfirmadd.TabIndex = 1007
        Me.txtpasswordconfirmadd.Text = ""
        Me.txtpasswordconfirmadd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Location = New System.Drawing.Point(64, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 1010
        Me.Label6.Text = "Password"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Location = New System.Drawing.Point(64, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 1009
        Me.Label7.Text = "Employee Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtpassword
        '
        Me.txtpassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpassword.Location = New System.Drawing.Point(192, 182)
        Me.txtpassword.MaxLength = 8
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassword.TabIndex = 1006
        Me.txtpassword.Text = ""
        Me.txtpassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtname
        '
        Me.txtname.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtname.Location = New System.Drawing.Point(192, 142)
        Me.txtname.MaxLength = 15
        Me.txtname.Name = "txtname"
        Me.txtname.TabIndex = 1005
        Me.txtname.Text = ""
        Me.txtname.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnadd
        '
        Me.btnadd.BackColor = System.Drawing.SystemColors.Control
        Me.btnadd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnadd.Location = New System.Drawing.Point(206, 261)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.TabIndex = 1008
        Me.btnadd.Text = "Add"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Location = New System.Drawing.Point(26, 53)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(285, 220)
        Me.Panel2.TabIndex = 1012
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(-3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(285, 38)
        Me.Label11.TabIndex = 1764
        Me.Label11.Text = "ADD"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox2
        '
        Me.ComboBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(135, 76)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 1022
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Location = New System.Drawing.Point(24, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 23)
        Me.Label8.TabIndex = 1024
        Me.Label8.Text = "Employee Name"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btndelete
        '
        Me.btndelete.BackColor = System.Drawing.SystemColors.Control
        Me.btndelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btndelete.Location = New System.Drawing.Point(161, 124)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.TabIndex = 1023
        Me.btndelete.Text = "Delete"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.btndelete)
        Me.Panel3.Controls.Add(Me.ComboBox2)
        Me.Panel3.Location = New System.Drawing.Point(24, 296)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(289, 176)
        Me.Panel3.TabIndex = 1025
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(289, 36)
        Me.Label10.TabIndex = 1763
        Me.Label10.Text = "DELETE"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(475, 581)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 1026
        Me.Button1.Text = "Close"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(356, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(306, 36)
        Me.Label9.TabIndex = 1762
        Me.Label9.Text = "CHANGE PASSWORD"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(22, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(970, 36)
        Me.Label12.TabIndex = 1764
        Me.Label12.Text = "EMPLOYEES"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Location = New System.Drawing.Point(20, 28)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(972, 519)
        Me.Panel4.TabIndex = 1765
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.chkdesktop)
        Me.Panel5.Controls.Add(Me.chkfreesession)
        Me.Panel5.Controls.Add(Me.btnsaveprivileges)
        Me.Panel5.Controls.Add(Me.chkeditdatabase)
        Me.Panel5.Controls.Add(Me.chkemployees)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.chkitems)
        Me.Panel5.Controls.Add(Me.chknetwork)
        Me.Panel5.Controls.Add(Me.chkrates)
        Me.Panel5.Controls.Add(Me.chkmonthly)
        Me.Panel5.Controls.Add(Me.chkrestoredatabase)
        Me.Panel5.Location = New System.Drawing.Point(658, 54)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(288, 418)
        Me.Panel5.TabIndex = 1026
        '
        'chkdesktop
        '
        Me.chkdesktop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkdesktop.Location = New System.Drawing.Point(34, 296)
        Me.chkdesktop.Name = "chkdesktop"
        Me.chkdesktop.Size = New System.Drawing.Size(227, 42)
        Me.chkdesktop.TabIndex = 107
        Me.chkdesktop.Text = "can edit desktop security(client only)"
        Me.chkdesktop.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkfreesession
        '
        Me.chkfreesession.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkfreesession.Location = New System.Drawing.Point(34, 262)
        Me.chkfreesession.Name = "chkfreesession"
        Me.chkfreesession.Size = New System.Drawing.Size(216, 24)
        Me.chkfreesession.TabIndex = 106
        Me.chkfreesession.Text = "can give free session"
        '
        'btnsaveprivileges
        '
        Me.btnsaveprivileges.BackColor = System.Drawing.SystemColors.Control
        Me.btnsaveprivileges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnsaveprivileges.Location = New System.Drawing.Point(89, 368)
        Me.btnsaveprivileges.Name = "btnsaveprivileges"
        Me.btnsaveprivileges.Size = New System.Drawing.Size(106, 23)
        Me.btnsaveprivileges.TabIndex = 1766
        Me.btnsaveprivileges.Text = "Save"
        '
        'chkeditdatabase
        '
        Me.chkeditdatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkeditdatabase.Location = New System.Drawing.Point(34, 92)
        Me.chkeditdatabase.Name = "chkeditdatabase"
        Me.chkeditdatabase.Size = New System.Drawing.Size(200, 24)
        Me.chkeditdatabase.TabIndex = 101
        Me.chkeditdatabase.Text = "can delete records"
        '
        'chkemployees
        '
        Me.chkemployees.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkemployees.Location = New System.Drawing.Point(34, 126)
        Me.chkemployees.Name = "chkemployees"
        Me.chkemployees.Size = New System.Drawing.Size(200, 24)
        Me.chkemployees.TabIndex = 102
        Me.chkemployees.Text = "can edit employees"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(288, 36)
        Me.Label13.TabIndex = 1763
        Me.Label13.Text = "ADMIN'S PRIVILEGES"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkitems
        '
        Me.chkitems.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkitems.Location = New System.Drawing.Point(34, 58)
        Me.chkitems.Name = "chkitems"
        Me.chkitems.Size = New System.Drawing.Size(184, 24)
        Me.chkitems.TabIndex = 100
        Me.chkitems.Text = "can edit items"
        '
        'chknetwork
        '
        Me.chknetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chknetwork.Location = New System.Drawing.Point(34, 228)
        Me.chknetwork.Name = "chknetwork"
        Me.chknetwork.Size = New System.Drawing.Size(244, 24)
        Me.chknetwork.TabIndex = 105
        Me.chknetwork.Text = "can edit rate/network settings"
        '
        'chkrates
        '
        Me.chkrates.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkrates.Location = New System.Drawing.Point(149, 70)
        Me.chkrates.Name = "chkrates"
        Me.chkrates.Size = New System.Drawing.Size(49, 4)
        Me.chkrates.TabIndex = 8
        Me.chkrates.Text = "can edit rate"
        '
        'chkmonthly
        '
        Me.chkmonthly.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkmonthly.Location = New System.Drawing.Point(34, 194)
        Me.chkmonthly.Name = "chkmonthly"
        Me.chkmonthly.Size = New System.Drawing.Size(200, 24)
        Me.chkmonthly.TabIndex = 104
        Me.chkmonthly.Text = "can view monthly sales"
        '
        'chkrestoredatabase
        '
        Me.chkrestoredatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkrestoredatabase.Location = New System.Drawing.Point(34, 160)
        Me.chkrestoredatabase.Name = "chkrestoredatabase"
        Me.chkrestoredatabase.Size = New System.Drawing.Size(200, 24)
        Me.chkrestoredatabase.TabIndex = 103
        Me.chkrestoredatabase.Text = "can restore database"
        '
        'FormEmp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1016, 622)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtpasswordconfirmadd)
        Me.Controls.Add(Me.txtpassword)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.Panel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 252)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormEmp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employees"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
