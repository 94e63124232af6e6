''' <summary>
''' Declares this class and defines no members, so it holds no state and handles no events.
''' </summary>
Public Class FormSales
End Class
