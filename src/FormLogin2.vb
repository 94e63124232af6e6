Imports System.Data.OleDb
''' <summary>
''' Logs an employee back in after a logout: the name and password must match Emppassname. The
''' login row is written as at startup, and unlock(1) lets MainForm's Timerunlock unlock the
''' window. Cancel leaves everything locked.
''' </summary>
Public Class FormLogin2
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim myconn As New OleDbConnection(myconnectionstringtime)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As New OleDbCommand("Select * from Emppassname where (EmpName = ?) AND (EmployeePassword = ?)", myconn)
        cmd.Parameters.AddWithValue("?", txtname.Text)
        cmd.Parameters.AddWithValue("?", txtpassword.Text)
        da.SelectCommand = cmd
        da.Fill(ds, "Emppassname")
        cmd.Dispose()
        da.Dispose()
        If ds.Tables("Emppassname").Rows.Count = 0 Then
            MsgBox("Invalid name or password.", MsgBoxStyle.Information, Me.Text)
            txtpassword.Text = ""
            txtpassword.Focus()
            Exit Sub
        End If

        ' The name as stored, since the menus compare it with "Owner" and "Admin" exactly.
        Module1.employee(ds.Tables("Emppassname").Rows(0)("EmpName"))
        timelogin = Now
        strtimelogin = timelogin.ToShortTimeString
        intEmpLogEntryNumber = intEmpLogEntryNumber + 1

        ' The same row mainform_Load writes; mnuLogOut finds it again by DateIn and TimeIn.
        myconn.Open()
        Dim cmdlog As New OleDbCommand("INSERT INTO Emplogin (EmpName,DateIn,TimeIn,EntryNumber) VALUES (?,?,?,?)", myconn)
        cmdlog.Parameters.AddWithValue("?", employname)
        cmdlog.Parameters.AddWithValue("?", CStr(timelogin))
        cmdlog.Parameters.AddWithValue("?", strtimelogin)
        cmdlog.Parameters.AddWithValue("?", intEmpLogEntryNumber)
        cmdlog.ExecuteNonQuery()
        cmdlog.Dispose()
        myconn.Close()

        unlock(1)
        Me.Close()
    End Sub
End Class
