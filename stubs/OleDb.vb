' Stand-in for System.Data.OleDb with the Jet 4.0 provider, which does not exist on this machine.
' It hands the program's SQL to SQLite through Mono.Data.Sqlite, with only the members the program
' calls. Data Source comes from the Jet connection string, the password is ignored, and the only
' Jet SQL translated is what the program uses: #...# date literals, the bare now and Val(...).
Imports System.IO
Imports System.Text
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection
        Private ReadOnly path As String

        Public Sub New(ByVal connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                Dim kv() As String = part.Split(New Char() {"="c}, 2)
                If kv.Length = 2 AndAlso kv(0).Trim.ToLower = "data source" Then path = kv(1).Trim
            Next
            Inner = New SqliteConnection("Data Source=" & path & ";Version=3;Pooling=False;Journal Mode=Delete")
        End Sub

        Public Sub Open()
            If Not File.Exists(path) Then Throw New IOException("Could not find file '" & path & "'.")
            Inner.Open()
            Using pragma As New SqliteCommand("PRAGMA busy_timeout = 10000; PRAGMA journal_mode = DELETE", Inner)
                pragma.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            If Inner.State <> ConnectionState.Closed Then Inner.Close()
        End Sub

        ''' <summary>Opens the connection when it is closed; says whether it did.</summary>
        Friend Function OpenIfClosed() As Boolean
            If Inner.State <> ConnectionState.Closed Then Return False
            Open()
            Return True
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Object
            If TypeOf value Is Date Then value = CStr(value)
            Values.Add(value)
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Private ReadOnly sql As String
        Private ReadOnly connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            sql = cmdText
            Me.connection = connection
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(Translate(sql), connection.Inner)
            ' OLE DB binds by position and ignores the names.
            For Each value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim opened As Boolean = connection.OpenIfClosed()
            Try
                Using cmd As SqliteCommand = ToSqlite()
                    Return cmd.ExecuteNonQuery()
                End Using
            Finally
                If opened Then connection.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>Jet SQL to SQLite: #date# to a text literal, bare now to the time as the
        ''' program writes it; text in quotes is left alone. Val is a registered function.</summary>
        Friend Shared Function Translate(ByVal jet As String) As String
            Dim sb As New StringBuilder
            Dim n As Integer = 0
            Do While n < jet.Length
                Dim c As Char = jet(n)
                If c = "'"c Then
                    Dim e As Integer = jet.IndexOf("'"c, n + 1)
                    If e < 0 Then e = jet.Length - 1
                    sb.Append(jet, n, e - n + 1)
                    n = e + 1
                ElseIf c = "#"c Then
                    Dim e As Integer = jet.IndexOf("#"c, n + 1)
                    sb.Append("'").Append(jet.Substring(n + 1, e - n - 1).Replace("'", "''")).Append("'")
                    n = e + 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim e As Integer = n
                    Do While e < jet.Length AndAlso (Char.IsLetterOrDigit(jet(e)) OrElse jet(e) = "_"c)
                        e += 1
                    Loop
                    Dim word As String = jet.Substring(n, e - n)
                    If word.ToLower = "now" AndAlso Not jet.Substring(e).TrimStart.StartsWith("(") Then
                        sb.Append("'").Append(CStr(Now)).Append("'")
                    Else
                        sb.Append(word)
                    End If
                    n = e
                Else
                    sb.Append(c)
                    n += 1
                End If
            Loop
            Return sb.ToString
        End Function
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Public SelectCommand As OleDbCommand

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(ValFunction))
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using cmd As SqliteCommand = SelectCommand.ToSqlite()
                Using adapter As New SqliteDataAdapter(cmd)
                    Return adapter.Fill(dataSet, srcTable)
                End Using
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Jet's Val: the number at the start of the text, by Visual Basic's rules.</summary>
    <SqliteFunction(Name:="Val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class ValFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Val(CStr(args(0)))
        End Function
    End Class

End Namespace
