Imports System.Data.OleDb
''' <summary>
''' Asks the Owner or the Admin to confirm, with the password, that the time the program was
''' down was a shop-wide power cut. brownoutfromformbrownoutflag is 1 after a confirmation and 0
''' otherwise.
''' </summary>
Public Class Formbrownout
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp

    Private Sub Formbrownout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        brownoutfromformbrownoutflag = 0
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As New OleDbCommand("Select * from Emppassname where (EmpName = ?) AND (EmployeePassword = ?)", New OleDbConnection(myconnectionstringtime))
        cmd.Parameters.AddWithValue("@EmpName", cboname.Text)
        cmd.Parameters.AddWithValue("@EmployeePassword", txtpassword.Text)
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
        brownoutfromformbrownoutflag = 1
        Me.Close()
    End Sub
End Class
