''' <summary>
''' Declares this class with an empty body, adding no fields, methods or event handlers.
''' </summary>
Public Class FormShutDown
End Class
