' Stand-in for JRO's JetEngine (Jet and Replication Objects), which does not exist on this machine.
' CompactDatabase compacts the SQLite file named by the first connection string into the file
' named by the second, and fails when the destination exists, as JRO did.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.JRO

    Public Class JetEngineClass

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim destination As String = DataSource(Destconnection)
            If File.Exists(destination) Then Throw New IOException("Database '" & destination & "' already exists.")
            Dim source As New System.Data.OleDb.OleDbConnection(SourceConnection)
            source.Open()
            Try
                Using cmd As New SqliteCommand("VACUUM INTO ?", source.Inner)
                    cmd.Parameters.Add(New SqliteParameter With {.Value = destination})
                    cmd.ExecuteNonQuery()
                End Using
            Finally
                source.Close()
            End Try
        End Sub

        Private Shared Function DataSource(ByVal connection As String) As String
            For Each part As String In connection.Split(";"c)
                Dim kv() As String = part.Split(New Char() {"="c}, 2)
                If kv.Length = 2 AndAlso kv(0).Trim.ToLower = "data source" Then Return kv(1).Trim
            Next
            Return ""
        End Function
    End Class

End Namespace
