<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formSettingsIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtIp26 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp25 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp24 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp23 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp22 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp21 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp20 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp19 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp18 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp17 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp16 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp30 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp45 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp44 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp43 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp42 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp41 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp40 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp39 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp38 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp37 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp36 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp35 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp34 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp33 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp32 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp31 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp50 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp49 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp48 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp47 As System.Windows.Forms.TextBox
    Friend WithEvents txtIp46 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lblClientNumbers As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtipserver As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnlenient As System.Windows.Forms.RadioButton
    Friend WithEvents rbnstrict As System.Windows.Forms.RadioButton
    Friend WithEvents gbxnetwork As System.Windows.Forms.GroupBox
    Friend WithEvents rbnoff As System.Windows.Forms.RadioButton
    Friend WithEvents rbnon As System.Windows.Forms.RadioButton
    Friend WithEvents lblrbnonofftemp As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblrbnstrictlenienttemp As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label65 As System.Windows.Forms.Label
End Class
