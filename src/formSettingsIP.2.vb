Partial Public Class formSettingsIP
    Inherits System.Windows.Forms.Form

End Class
