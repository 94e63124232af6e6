''' <summary>
''' Picks the station whose session moves (one with a session) and the free station it moves to,
''' among 1..nc and 101, for mnuTransfer: sets sourcecomp and destinationcomp, and transferokflag
''' to 1 on OK or 0 on Cancel.
''' </summary>
Public Class FormTransferComputer

    Private Sub FormTransferComputer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        transferokflag = 0
        Dim i, n As Integer
        For i = 1 To nc + 1
            n = If(i > nc, 101, i)
            If inflag(n) = "in" Then
                cbxsource.Items.Add(n)
            Else
                cbxdestination.Items.Add(n)
            End If
        Next
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        If cbxsource.SelectedIndex < 0 Or cbxdestination.SelectedIndex < 0 Then
            MsgBox("Please select the source and the destination computer.", MsgBoxStyle.Information, Me.Text)
            Exit Sub
        End If
        sourcecomp = cbxsource.SelectedItem
        destinationcomp = cbxdestination.SelectedItem
        transferokflag = 1
        Me.Close()
    End Sub
End Class
