Partial Class formSettingsIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtpt97 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt96 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt95 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt94 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt93 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt92 As System.Windows.Forms.TextBox
    Friend WithEvents txtpt91 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkreboot As System.Windows.Forms.CheckBox
    Friend WithEvents lbltemp As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtipgateway As System.Windows.Forms.TextBox
    Friend WithEvents txtnc As System.Windows.Forms.TextBox
End Class
