''' <summary>
''' The grid of a customer's past sessions, on the station window and in Customer Information.
''' Mono's DataGrid, on taking focus, edits the current cell even when it has no rows, and on
''' losing focus ends the edit of its list even when it has no data source; both throw. This one
''' leaves out that editing in those two cases and is otherwise the DataGrid.
''' </summary>
Public Class SessionsGrid
    Inherits DataGrid

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        If ListManager Is Nothing OrElse ListManager.Count > 0 Then MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        If ListManager IsNot Nothing Then MyBase.OnLeave(e)
    End Sub
End Class
