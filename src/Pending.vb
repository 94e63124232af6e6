' Placeholders while the open issues are worked; each issue deletes the ones it fills.
Partial Public Class Form1
    Public IsSendsystime As Integer
    Public Sub getz()
    End Sub
    Public Function secondstotime(ByVal seconds As Double) As String
        Return ""
    End Function
    Public Function timetoseconds(ByVal t As Date) As Double
        Return 0
    End Function
    Public Sub reinitialize()
    End Sub
End Class
Public Class FormMiscSale
    Inherits Form
    Public lbltransactions1 As New Label
End Class
Public Class FormLogin2
    Inherits Form
End Class
Public Class FormPass
    Inherits Form
End Class
Public Class FormSummary
    Inherits Form
    Public Sub timesummary(ByVal index As Integer, ByVal timeIn As String, ByVal notify As String, ByVal totalTime As String, ByVal amount As String)
    End Sub
End Class
Public Class FormCustInfo
    Inherits Form
End Class
Public Class FormTransferComputer
    Inherits Form
End Class
Public Class FormShutDown
    Inherits Form
End Class
Public Class FormSales
    Inherits Form
End Class
Public Class FormRepItem
    Inherits Form
End Class
Public Class FormEmpLog
    Inherits Form
End Class
Public Class FormTrans
    Inherits Form
End Class
