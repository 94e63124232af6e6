''' <summary>
''' Logs an employee back in after a logout: the name and password must match Emppassname. The
''' login row is written as at startup, and unlock(1) lets MainForm's Timerunlock unlock the
''' window. Cancel leaves everything locked.
''' </summary>
Public Class FormLogin2
    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim storedname As String = checkpassword(txtname.Text, txtpassword.Text)
        If storedname = "" Then
            MsgBox("Invalid name or password.", MsgBoxStyle.Information, Me.Text)
            txtpassword.Text = ""
            txtpassword.Focus()
            Exit Sub
        End If

        Module1.employee(storedname)
        timelogin = Now
        strtimelogin = timelogin.ToShortTimeString
        ' The same row mainform_Load writes; mnuLogOut finds it again by DateIn and TimeIn.
        addemplogin(employname, timelogin)

        unlock(1)
        Me.Close()
    End Sub
End Class
