''' <summary>
''' Shown while the program loads. MainForm sets splashcloseflag to 1 when loading ends, and the
''' splash then closes itself.
''' </summary>
Public Class FormSplash

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If splashcloseflag = 1 Then
            Timer1.Stop()
            Me.Close()
        End If
    End Sub
End Class
