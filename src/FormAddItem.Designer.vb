<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAddItem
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
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents btnedit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents txtprice1 As System.Windows.Forms.TextBox
    Friend WithEvents txtprice2 As System.Windows.Forms.TextBox
    Friend WithEvents txtitemname As System.Windows.Forms.TextBox
    Friend WithEvents cbxitemname1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxitemname2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblcompname As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbltxtprice2temp As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormAddItem))
        Me.txtitemname = New System.Windows.Forms.TextBox
        Me.txtprice1 = New System.Windows.Forms.TextBox
        Me.btnadd = New System.Windows.Forms.Button
        Me.cbxitemname1 = New System.Windows.Forms.ComboBox
        Me.txtprice2 = New System.Windows.Forms.TextBox
        Me.btnedit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbxitemname2 = New System.Windows.Forms.ComboBox
        Me.btndelete = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblcompname = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.lbltxtprice2temp = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtitemname
        '
        Me.txtitemname.Location = New System.Drawing.Point(72, 92)
        Me.txtitemname.MaxLength = 50
        Me.txtitemname.Name = "txtitemname"
        Me.txtitemname.Size = New System.Drawing.Size(231, 20)
        Me.txtitemname.TabIndex = 0
        Me.txtitemname.Text = ""
        '
        'txtprice1
        '
        Me.txtprice1.Location = New System.Drawing.Point(320, 94)
        Me.txtprice1.Name = "txtprice1"
        Me.txtprice1.Size = New System.Drawing.Size(67, 20)
        Me.txtprice1.TabIndex = 1
        Me.txtprice1.Text = ""
        Me.txtprice1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnadd
        '
        Me.btnadd.BackColor = System.Drawing.SystemColors.Control
        Me.btnadd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnadd.Location = New System.Drawing.Point(72, 126)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.TabIndex = 2
        Me.btnadd.Text = "Add Item"
        '
        'cbxitemname1
        '
        Me.cbxitemname1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxitemname1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxitemname1.Location = New System.Drawing.Point(72, 202)
        Me.cbxitemname1.Name = "cbxitemname1"
        Me.cbxitemname1.Size = New System.Drawing.Size(231, 21)
        Me.cbxitemname1.TabIndex = 3
        '
        'txtprice2
        '
        Me.txtprice2.Location = New System.Drawing.Point(320, 206)
        Me.txtprice2.Name = "txtprice2"
        Me.txtprice2.Size = New System.Drawing.Size(67, 20)
        Me.txtprice2.TabIndex = 4
        Me.txtprice2.Text = ""
        Me.txtprice2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnedit
        '
        Me.btnedit.BackColor = System.Drawing.SystemColors.Control
        Me.btnedit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnedit.Location = New System.Drawing.Point(72, 238)
        Me.btnedit.Name = "btnedit"
        Me.btnedit.TabIndex = 5
        Me.btnedit.Text = "Edit Item"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Location = New System.Drawing.Point(72, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Item Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Location = New System.Drawing.Point(73, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Item Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Location = New System.Drawing.Point(320, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Item Price"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Location = New System.Drawing.Point(320, 177)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Item Price"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Location = New System.Drawing.Point(72, 286)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 23)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Item Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxitemname2
        '
        Me.cbxitemname2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbxitemname2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxitemname2.Location = New System.Drawing.Point(72, 314)
        Me.cbxitemname2.Name = "cbxitemname2"
        Me.cbxitemname2.Size = New System.Drawing.Size(231, 21)
        Me.cbxitemname2.TabIndex = 10
        '
        'btndelete
        '
        Me.btndelete.BackColor = System.Drawing.SystemColors.Control
        Me.btndelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btndelete.Location = New System.Drawing.Point(72, 350)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.TabIndex = 12
        Me.btndelete.Text = "Delete Item"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblcompname)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.cbxitemname1)
        Me.Panel1.Controls.Add(Me.cbxitemname2)
        Me.Panel1.Controls.Add(Me.txtitemname)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 463)
        Me.Panel1.TabIndex = 1004
        '
        'lblcompname
        '
        Me.lblcompname.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblcompname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcompname.ForeColor = System.Drawing.Color.White
        Me.lblcompname.Location = New System.Drawing.Point(154, 0)
        Me.lblcompname.Name = "lblcompname"
        Me.lblcompname.Size = New System.Drawing.Size(149, 35)
        Me.lblcompname.TabIndex = 1780
        Me.lblcompname.Text = "Items"
        Me.lblcompname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(458, 36)
        Me.Label6.TabIndex = 1762
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(195, 410)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 23)
        Me.Button1.TabIndex = 1781
        Me.Button1.Text = "Close"
        '
        'lbltxtprice2temp
        '
        Me.lbltxtprice2temp.Location = New System.Drawing.Point(212, 293)
        Me.lbltxtprice2temp.Name = "lbltxtprice2temp"
        Me.lbltxtprice2temp.Size = New System.Drawing.Size(39, 16)
        Me.lbltxtprice2temp.TabIndex = 1781
        '
        'FormAddItem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(459, 463)
        Me.Controls.Add(Me.btndelete)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnedit)
        Me.Controls.Add(Me.txtprice2)
        Me.Controls.Add(Me.txtprice1)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbltxtprice2temp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 252)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAddItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Items"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
