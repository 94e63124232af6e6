' Placeholders while the open issues are worked; each issue deletes the ones it fills.
Public Class FormSplash
    Inherits Form
End Class
Public Class FormLogin
    Inherits Form
End Class
Public Class Formb
    Inherits Form
    Public PictureBox1 As New PictureBox
    Public Label1 As New Label
End Class
Public Class FormSettingsRate
    Inherits Form
End Class
Public Class FormRepairRestore
    Inherits Form
End Class
Public Class Formbrownout
    Inherits Form
End Class
Partial Public Class MainForm
    Public Structure DEVMODE
        Public dmSize As Short
    End Structure
    Public Sub ChangeRes(ByVal width As Integer, ByVal height As Integer, ByVal bitsPerPel As Integer)
    End Sub
    Public Sub SetDeviceTime(ByVal d As Date)
    End Sub
    Public Sub TimeChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
End Class
Public Module PendingModule
    ' Module1.compactandreplace (start issue): compactdb3, then the compacted copies in place when
    ' compacterrorflag is 0; FormRepairRestore's Repair and mnuCompactDatabase both call it.
    Public Sub compactandreplace()
    End Sub
End Module
