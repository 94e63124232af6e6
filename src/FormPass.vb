Imports System.Data.OleDb
''' <summary>
''' Asks the logged-in account's password again before a guarded job. On success the access is
''' logged in EmpLogin under timeloginpass (formSettingsIP closes that row when it saves), then the
''' Tag decides what follows: "employees", "rate", "items" and "network" open their forms,
''' "freesession" sets setpassflag for Form1. A wrong password opens nothing.
''' </summary>
Public Class FormPass
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp

    Private Sub FormPass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblname.Text = employname
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim myconn As New OleDbConnection(myconnectionstringtime)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As New OleDbCommand("Select * from Emppassname where (EmpName = ?) AND (EmployeePassword = ?)", myconn)
        cmd.Parameters.AddWithValue("?", employname)
        cmd.Parameters.AddWithValue("?", txtpassword.Text)
        da.SelectCommand = cmd
        da.Fill(ds, "Emppassname")
        cmd.Dispose()
        da.Dispose()
        If ds.Tables("Emppassname").Rows.Count = 0 Then
            MsgBox("Invalid password.", MsgBoxStyle.Information, Me.Text)
            txtpassword.Text = ""
            txtpassword.Focus()
            Exit Sub
        End If

        timeloginpass = Now
        strtimeloginpass = timeloginpass.ToShortTimeString
        intEmpLogEntryNumber = intEmpLogEntryNumber + 1
        myconn.Open()
        Dim cmdlog As New OleDbCommand("INSERT INTO Emplogin (EmpName,DateIn,TimeIn,EntryNumber) VALUES (?,?,?,?)", myconn)
        cmdlog.Parameters.AddWithValue("?", employname & " - " & Me.Tag)
        cmdlog.Parameters.AddWithValue("?", CStr(timeloginpass))
        cmdlog.Parameters.AddWithValue("?", strtimeloginpass)
        cmdlog.Parameters.AddWithValue("?", intEmpLogEntryNumber)
        cmdlog.ExecuteNonQuery()
        cmdlog.Dispose()
        myconn.Close()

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
