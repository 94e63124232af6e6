Partial Class MainForm
	Inherits System.Windows.Forms.Form
	Friend WithEvents Timeraddseconds As System.Windows.Forms.Timer
	Friend WithEvents mnubackupdb As System.Windows.Forms.MenuItem
	Friend WithEvents mnuhidedrive As System.Windows.Forms.MenuItem
	Friend WithEvents mnucloseclientprograms As System.Windows.Forms.MenuItem
	Friend WithEvents Timercheckconnection As System.Windows.Forms.Timer
	Friend WithEvents Timerchecktimechange As System.Windows.Forms.Timer
	Friend WithEvents mnusendclients As System.Windows.Forms.MenuItem
	Friend WithEvents mnusendsystemtime As System.Windows.Forms.MenuItem
	Friend WithEvents mnudonotrun As System.Windows.Forms.MenuItem
	Friend WithEvents mnuallowinternet As System.Windows.Forms.MenuItem
	Friend WithEvents mnudenyinternet As System.Windows.Forms.MenuItem
	Friend WithEvents Label3508 As System.Windows.Forms.Label
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents Timermaxtnum As System.Windows.Forms.Timer
End Class
