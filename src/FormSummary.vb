''' <summary>
''' The "View All" window: one row per station, filled every second by MainForm's Timerview.
''' Closing it only hides it, because btnview shows the same window again.
''' </summary>
Public Class FormSummary

    Public Sub timesummary(ByVal index As Integer, ByVal timeIn As String, ByVal notify As String, ByVal totalTime As String, ByVal amount As String)
        Do While ListView1.Items.Count < index
            ListView1.Items.Add("Computer " & (ListView1.Items.Count + 1)).SubItems.AddRange(New String() {"", "", "", ""})
        Loop
        With ListView1.Items(index - 1)
            .SubItems(1).Text = timeIn
            .SubItems(2).Text = notify
            .SubItems(3).Text = totalTime
            .SubItems(4).Text = amount
        End With
    End Sub

    Private Sub FormSummary_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
