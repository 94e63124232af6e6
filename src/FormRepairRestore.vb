Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' Offered when a database cannot be read at start. Repair compacts the three databases and puts
''' the compacted copies in place; Restore puts back the backups the program keeps and leaves the
''' 'restoreddb' mark that mainform_Load reads. Only the Owner, or the Admin when allowed to
''' restore, may do either. Loading goes on when the form closes.
''' </summary>
Public Class FormRepairRestore
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp

    Private Sub btnrepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrepair.Click
        If Not adminallowed(adminrestore, Me.Text) Then Exit Sub
        compactandreplace()
        If compacterrorflag = 0 Then
            MsgBox("Databases repaired.", MsgBoxStyle.Information, Me.Text)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The backups interobt, interobs and interobc.dll go over interopt, interops and interocu.dll.
    ''' </summary>
    Private Sub btnrestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrestore.Click
        If Not adminallowed(adminrestore, Me.Text) Then Exit Sub
        Dim backups() As String = {"interobt.dll", "interobs.dll", "interobc.dll"}
        Dim databases() As String = {"interopt.dll", "interops.dll", "interocu.dll"}
        For i As Integer = 0 To 2
            If Not File.Exists(AppDomain.CurrentDomain.BaseDirectory & backups(i)) Then
                MsgBox("No backup to restore from.", MsgBoxStyle.Information, Me.Text)
                Exit Sub
            End If
        Next
        For i As Integer = 0 To 2
            Dim myfile As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & backups(i))
            myfile.CopyTo(AppDomain.CurrentDomain.BaseDirectory & databases(i), True)
        Next

        Dim myconn As New OleDbConnection(myconnectionstringtime)
        myconn.Open()
        Dim cmd As New OleDbCommand("INSERT INTO SysTimeRecord(Name,SystemTime) VALUES ('restoreddb',?)", myconn)
        cmd.Parameters.AddWithValue("@SystemTime", CStr(Now))
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        myconn.Close()
        MsgBox("Databases restored from the last backup.", MsgBoxStyle.Information, Me.Text)
        Me.Close()
    End Sub
End Class
