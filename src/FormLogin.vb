Imports System.Data.OleDb
''' <summary>
''' The staff login at start, before any other database read. The name and password must match
''' a row of Emppassname. The login row and timelogin are left to mainform_Load. Without a valid
''' login the program ends.
''' </summary>
Public Class FormLogin
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp
    Dim loginok As Boolean

    Private Sub FormLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        da.SelectCommand = New OleDbCommand("Select * from Emppassname order by EmpName asc", New OleDbConnection(myconnectionstringtime))
        da.Fill(ds, "Emppassname")
        For Each row As DataRow In ds.Tables("Emppassname").Rows
            cboname.Items.Add(row("EmpName"))
        Next
        da.SelectCommand.Dispose()
        da.Dispose()
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim storedname As String = checkpassword(cboname.Text, txtpassword.Text)
        If storedname = "" Then
            MsgBox("Invalid name or password.", MsgBoxStyle.Information, Me.Text)
            txtpassword.Text = ""
            txtpassword.Focus()
            Exit Sub
        End If

        employee(storedname)
        loginok = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel, or closing the window, without a valid login ends the program.
    ''' </summary>
    Private Sub FormLogin_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not loginok Then
            End
        End If
    End Sub
End Class
