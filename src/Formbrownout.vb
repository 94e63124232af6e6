''' <summary>
''' Asks the Owner or the Admin to confirm, with the password, that the time the program was
''' down was a shop-wide power cut. brownoutfromformbrownoutflag is 1 after a confirmation and 0
''' otherwise.
''' </summary>
Public Class Formbrownout
    Private Sub Formbrownout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        brownoutfromformbrownoutflag = 0
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        If checkpassword(cboname.Text, txtpassword.Text) = "" Then
            MsgBox("Invalid password.", MsgBoxStyle.Information, Me.Text)
            txtpassword.Text = ""
            txtpassword.Focus()
            Exit Sub
        End If
        brownoutfromformbrownoutflag = 1
        Me.Close()
    End Sub
End Class
