''' <summary>
''' Declares this class and gives it no members, fields or handlers of its own.
''' </summary>
Public Class FormTrans
End Class
