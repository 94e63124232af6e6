''' <summary>
''' Asks the logged-in account's password again before a guarded job. On success the access is
''' logged in EmpLogin under timeloginpass (formSettingsIP closes that row when it saves), then the
''' Tag decides what follows: "employees", "rate", "items" and "network" open their forms,
''' "freesession" sets setpassflag for Form1. A wrong password opens nothing.
''' </summary>
Public Class FormPass
    Private Sub FormPass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblname.Text = employname
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        If checkpassword(employname, txtpassword.Text) = "" Then
            MsgBox("Invalid password.", MsgBoxStyle.Information, Me.Text)
            txtpassword.Text = ""
            txtpassword.Focus()
            Exit Sub
        End If

        timeloginpass = Now
        strtimeloginpass = timeloginpass.ToShortTimeString
        addemplogin(employname & " - " & Me.Tag, timeloginpass)

        ' Hiding ends this dialog; the form asked for opens in its place.
        Me.Hide()
        Select Case Me.Tag
            Case "employees"
                Dim frmemp As New FormEmp
                frmemp.ShowDialog()
            Case "rate"
                Dim frmrate As New FormSettingsRate
                frmrate.ShowDialog()
            Case "items"
                Dim frmitems As New FormAddItem
                frmitems.ShowDialog()
            Case "network"
                Dim frmip As New formSettingsIP
                frmip.ShowDialog()
            Case "freesession"
                setpassflag = 1
        End Select
        Me.Close()
    End Sub
End Class
