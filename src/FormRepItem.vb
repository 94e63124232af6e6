''' <summary>
''' Declares this class with an empty body: it adds no members, state or handlers.
''' </summary>
Public Class FormRepItem
End Class
