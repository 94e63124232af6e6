''' <summary>
''' The backdrop MDI child that covers the station windows while nobody is logged in. It fills
''' the main window's MDI area and cannot be closed by the user.
''' </summary>
Public Class Formb

    Private Sub Formb_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
End Class
