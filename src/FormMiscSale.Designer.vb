<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMiscSale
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
    Friend WithEvents txtqty1 As System.Windows.Forms.TextBox
    Friend WithEvents cbxitem1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblprice1 As System.Windows.Forms.Label
    Friend WithEvents lbltotal1 As System.Windows.Forms.Label
    Friend WithEvents txtqty2 As System.Windows.Forms.TextBox
    Friend WithEvents cbxitem2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblprice2 As System.Windows.Forms.Label
    Friend WithEvents lbltotal2 As System.Windows.Forms.Label
    Friend WithEvents txtqty3 As System.Windows.Forms.TextBox
    Friend WithEvents cbxitem3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblprice3 As System.Windows.Forms.Label
    Friend WithEvents lbltotal3 As System.Windows.Forms.Label
    Friend WithEvents txtqty4 As System.Windows.Forms.TextBox
    Friend WithEvents cbxitem4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblprice4 As System.Windows.Forms.Label
    Friend WithEvents lbltotal4 As System.Windows.Forms.Label
    Friend WithEvents txtqty5 As System.Windows.Forms.TextBox
    Friend WithEvents cbxitem5 As System.Windows.Forms.ComboBox
    Friend WithEvents lblprice5 As System.Windows.Forms.Label
    Friend WithEvents lbltotal5 As System.Windows.Forms.Label
    Friend WithEvents lbltotal As System.Windows.Forms.Label
    Public WithEvents lbltransactions1 As System.Windows.Forms.Label
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtqty1 = New System.Windows.Forms.TextBox
        Me.cbxitem1 = New System.Windows.Forms.ComboBox
        Me.lblprice1 = New System.Windows.Forms.Label
        Me.lbltotal1 = New System.Windows.Forms.Label
        Me.txtqty2 = New System.Windows.Forms.TextBox
        Me.cbxitem2 = New System.Windows.Forms.ComboBox
        Me.lblprice2 = New System.Windows.Forms.Label
        Me.lbltotal2 = New System.Windows.Forms.Label
        Me.txtqty3 = New System.Windows.Forms.TextBox
        Me.cbxitem3 = New System.Windows.Forms.ComboBox
        Me.lblprice3 = New System.Windows.Forms.Label
        Me.lbltotal3 = New System.Windows.Forms.Label
        Me.txtqty4 = New System.Windows.Forms.TextBox
        Me.cbxitem4 = New System.Windows.Forms.ComboBox
        Me.lblprice4 = New System.Windows.Forms.Label
        Me.lbltotal4 = New System.Windows.Forms.Label
        Me.txtqty5 = New System.Windows.Forms.TextBox
        Me.cbxitem5 = New System.Windows.Forms.ComboBox
        Me.lblprice5 = New System.Windows.Forms.Label
        Me.lbltotal5 = New System.Windows.Forms.Label
        Me.lbltotal = New System.Windows.Forms.Label
        Me.lbltransactions1 = New System.Windows.Forms.Label
        Me.btnsave = New System.Windows.Forms.Button
        Me.btnclose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtqty1
        '
        Me.txtqty1.Location = New System.Drawing.Point(20, 50)
        Me.txtqty1.Name = "txtqty1"
        Me.txtqty1.Size = New System.Drawing.Size(50, 20)
        Me.txtqty1.TabIndex = 0
        Me.txtqty1.Text = ""
        '
        'cbxitem1
        '
        Me.cbxitem1.Location = New System.Drawing.Point(80, 50)
        Me.cbxitem1.Name = "cbxitem1"
        Me.cbxitem1.Size = New System.Drawing.Size(200, 21)
        Me.cbxitem1.TabIndex = 1
        '
        'lblprice1
        '
        Me.lblprice1.Location = New System.Drawing.Point(290, 50)
        Me.lblprice1.Name = "lblprice1"
        Me.lblprice1.Size = New System.Drawing.Size(70, 20)
        Me.lblprice1.TabIndex = 2
        Me.lblprice1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotal1
        '
        Me.lbltotal1.Location = New System.Drawing.Point(370, 50)
        Me.lbltotal1.Name = "lbltotal1"
        Me.lbltotal1.Size = New System.Drawing.Size(80, 20)
        Me.lbltotal1.TabIndex = 3
        Me.lbltotal1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtqty2
        '
        Me.txtqty2.Location = New System.Drawing.Point(20, 80)
        Me.txtqty2.Name = "txtqty2"
        Me.txtqty2.Size = New System.Drawing.Size(50, 20)
        Me.txtqty2.TabIndex = 4
        Me.txtqty2.Text = ""
        '
        'cbxitem2
        '
        Me.cbxitem2.Location = New System.Drawing.Point(80, 80)
        Me.cbxitem2.Name = "cbxitem2"
        Me.cbxitem2.Size = New System.Drawing.Size(200, 21)
        Me.cbxitem2.TabIndex = 5
        '
        'lblprice2
        '
        Me.lblprice2.Location = New System.Drawing.Point(290, 80)
        Me.lblprice2.Name = "lblprice2"
        Me.lblprice2.Size = New System.Drawing.Size(70, 20)
        Me.lblprice2.TabIndex = 6
        Me.lblprice2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotal2
        '
        Me.lbltotal2.Location = New System.Drawing.Point(370, 80)
        Me.lbltotal2.Name = "lbltotal2"
        Me.lbltotal2.Size = New System.Drawing.Size(80, 20)
        Me.lbltotal2.TabIndex = 7
        Me.lbltotal2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtqty3
        '
        Me.txtqty3.Location = New System.Drawing.Point(20, 110)
        Me.txtqty3.Name = "txtqty3"
        Me.txtqty3.Size = New System.Drawing.Size(50, 20)
        Me.txtqty3.TabIndex = 8
        Me.txtqty3.Text = ""
        '
        'cbxitem3
        '
        Me.cbxitem3.Location = New System.Drawing.Point(80, 110)
        Me.cbxitem3.Name = "cbxitem3"
        Me.cbxitem3.Size = New System.Drawing.Size(200, 21)
        Me.cbxitem3.TabIndex = 9
        '
        'lblprice3
        '
        Me.lblprice3.Location = New System.Drawing.Point(290, 110)
        Me.lblprice3.Name = "lblprice3"
        Me.lblprice3.Size = New System.Drawing.Size(70, 20)
        Me.lblprice3.TabIndex = 10
        Me.lblprice3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotal3
        '
        Me.lbltotal3.Location = New System.Drawing.Point(370, 110)
        Me.lbltotal3.Name = "lbltotal3"
        Me.lbltotal3.Size = New System.Drawing.Size(80, 20)
        Me.lbltotal3.TabIndex = 11
        Me.lbltotal3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtqty4
        '
        Me.txtqty4.Location = New System.Drawing.Point(20, 140)
        Me.txtqty4.Name = "txtqty4"
        Me.txtqty4.Size = New System.Drawing.Size(50, 20)
        Me.txtqty4.TabIndex = 12
        Me.txtqty4.Text = ""
        '
        'cbxitem4
        '
        Me.cbxitem4.Location = New System.Drawing.Point(80, 140)
        Me.cbxitem4.Name = "cbxitem4"
        Me.cbxitem4.Size = New System.Drawing.Size(200, 21)
        Me.cbxitem4.TabIndex = 13
        '
        'lblprice4
        '
        Me.lblprice4.Location = New System.Drawing.Point(290, 140)
        Me.lblprice4.Name = "lblprice4"
        Me.lblprice4.Size = New System.Drawing.Size(70, 20)
        Me.lblprice4.TabIndex = 14
        Me.lblprice4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotal4
        '
        Me.lbltotal4.Location = New System.Drawing.Point(370, 140)
        Me.lbltotal4.Name = "lbltotal4"
        Me.lbltotal4.Size = New System.Drawing.Size(80, 20)
        Me.lbltotal4.TabIndex = 15
        Me.lbltotal4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtqty5
        '
        Me.txtqty5.Location = New System.Drawing.Point(20, 170)
        Me.txtqty5.Name = "txtqty5"
        Me.txtqty5.Size = New System.Drawing.Size(50, 20)
        Me.txtqty5.TabIndex = 16
        Me.txtqty5.Text = ""
        '
        'cbxitem5
        '
        Me.cbxitem5.Location = New System.Drawing.Point(80, 170)
        Me.cbxitem5.Name = "cbxitem5"
        Me.cbxitem5.Size = New System.Drawing.Size(200, 21)
        Me.cbxitem5.TabIndex = 17
        '
        'lblprice5
        '
        Me.lblprice5.Location = New System.Drawing.Point(290, 170)
        Me.lblprice5.Name = "lblprice5"
        Me.lblprice5.Size = New System.Drawing.Size(70, 20)
        Me.lblprice5.TabIndex = 18
        Me.lblprice5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotal5
        '
        Me.lbltotal5.Location = New System.Drawing.Point(370, 170)
        Me.lbltotal5.Name = "lbltotal5"
        Me.lbltotal5.Size = New System.Drawing.Size(80, 20)
        Me.lbltotal5.TabIndex = 19
        Me.lbltotal5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotal
        '
        Me.lbltotal.Location = New System.Drawing.Point(370, 205)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Size = New System.Drawing.Size(80, 20)
        Me.lbltotal.TabIndex = 20
        Me.lbltotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltransactions1
        '
        Me.lbltransactions1.Location = New System.Drawing.Point(20, 15)
        Me.lbltransactions1.Name = "lbltransactions1"
        Me.lbltransactions1.Size = New System.Drawing.Size(260, 20)
        Me.lbltransactions1.TabIndex = 21
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(290, 245)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(75, 23)
        Me.btnsave.TabIndex = 22
        Me.btnsave.Text = "Save"
        '
        'btnclose
        '
        Me.btnclose.Location = New System.Drawing.Point(375, 245)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(75, 23)
        Me.btnclose.TabIndex = 23
        Me.btnclose.Text = "Close"
        '
        'FormMiscSale
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(470, 285)
        Me.Controls.Add(Me.txtqty1)
        Me.Controls.Add(Me.cbxitem1)
        Me.Controls.Add(Me.lblprice1)
        Me.Controls.Add(Me.lbltotal1)
        Me.Controls.Add(Me.txtqty2)
        Me.Controls.Add(Me.cbxitem2)
        Me.Controls.Add(Me.lblprice2)
        Me.Controls.Add(Me.lbltotal2)
        Me.Controls.Add(Me.txtqty3)
        Me.Controls.Add(Me.cbxitem3)
        Me.Controls.Add(Me.lblprice3)
        Me.Controls.Add(Me.lbltotal3)
        Me.Controls.Add(Me.txtqty4)
        Me.Controls.Add(Me.cbxitem4)
        Me.Controls.Add(Me.lblprice4)
        Me.Controls.Add(Me.lbltotal4)
        Me.Controls.Add(Me.txtqty5)
        Me.Controls.Add(Me.cbxitem5)
        Me.Controls.Add(Me.lblprice5)
        Me.Controls.Add(Me.lbltotal5)
        Me.Controls.Add(Me.lbltotal)
        Me.Controls.Add(Me.lbltransactions1)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.btnclose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMiscSale"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Misc. Sales"
        Me.ResumeLayout(False)

    End Sub

End Class
