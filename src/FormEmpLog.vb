''' <summary>
''' Declares this class and gives it no fields, methods or event handlers of its own.
''' </summary>
Public Class FormEmpLog
End Class
