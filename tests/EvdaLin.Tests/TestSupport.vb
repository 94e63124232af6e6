Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: fresh databases beside the program, a wait that keeps the message loop
''' running, a look into the databases, and <see cref="Dialogs"/>.
''' </summary>
Public Module TestSupport
    Public ReadOnly Dir As String = ProgramFolder()

    ''' <summary>The program reads its files at BaseDirectory &amp; name, as beside an installed
    ''' executable; the test runner's domain gives its folder without the closing slash.</summary>
    Private Function ProgramFolder() As String
        Dim domain As AppDomain = AppDomain.CurrentDomain
        If Not domain.BaseDirectory.EndsWith("/") Then
            Dim setup As AppDomainSetup = CType(GetType(AppDomain).GetProperty("SetupInformationNoCopy", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(domain), AppDomainSetup)
            setup.ApplicationBase = domain.BaseDirectory & "/"
        End If
        Return domain.BaseDirectory
    End Function

    ''' <summary>Deletes every database file and backup beside the program and makes the three
    ''' databases anew from Data/*.sql; no station is left marked in, out or connected, and no
    ''' first-start setup is pending.</summary>
    Public Sub FreshDatabases()
        setuprateflag = 0
        setupnetworkflag = 0
        Array.Clear(inflag, 0, inflag.Length)
        Array.Clear(outflag, 0, outflag.Length)
        Array.Clear(connectionflag, 0, connectionflag.Length)
        For Each f As String In IO.Directory.GetFiles(Dir, "intero*.dll")
            IO.File.Delete(f)
        Next
        For Each name As String In {"interopt", "interops", "interocu"}
            Using cn As New SqliteConnection("Data Source=" & Dir & name & ".dll")
                cn.Open()
                Using cmd As New SqliteCommand(IO.File.ReadAllText(Dir & "Data/" & name & ".sql"), cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
    End Sub

    ''' <summary>Runs SQL on interopt, interops or interocu (values bound by position) and returns
    ''' the rows.</summary>
    Public Function Rows(ByVal db As String, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Using cn As New SqliteConnection("Data Source=" & Dir & db & ".dll")
            cn.Open()
            Using cmd As New SqliteCommand(sql, cn)
                For Each v As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Dim table As New DataTable
                table.Load(cmd.ExecuteReader())
                Return table
            End Using
        End Using
    End Function

    ''' <summary>The answer to the start's login dialog: Owner with this password.</summary>
    Public Function LoginAs(ByVal password As String) As Action(Of Form)
        Return Sub(f)
                   Dim login As FormLogin = CType(f, FormLogin)
                   login.cboname.Text = "Owner"
                   login.txtpassword.Text = password
                   login.btnok.PerformClick()
               End Sub
    End Function

    ''' <summary>Keeps the message loop running until the condition holds; False after ms.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If watch.ElapsedMilliseconds > ms Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function
End Module

''' <summary>
''' Answers the message boxes and modal dialogs that the code opens on this thread while it lives,
''' in order: a DialogResult (or MsgBoxResult) answers a message box, a Sub(f As Form) fills and
''' closes a dialog. With no answer left, a message box gets OK and a dialog is cancelled. The text
''' of each message box, and "form:Name" of each dialog, goes to Seen.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answers As New Queue(Of Object)
    Private ReadOnly handled As New HashSet(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray answers() As Object)
        For Each a As Object In answers
            Me.answers.Enqueue(a)
        Next
        timer.Start()
    End Sub

    Public Sub Add(ByVal answer As Object)
        answers.Enqueue(answer)
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not f.Modal OrElse Not f.Visible OrElse handled.Contains(f) Then Continue For
            handled.Add(f)
            Dim answer As Object = If(answers.Count > 0, answers.Dequeue(), Nothing)
            If f.GetType.Name = "MessageBoxForm" Then
                Seen.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(answer Is Nothing, DialogResult.OK, CType(answer, DialogResult))
            Else
                Seen.Add("form:" & f.GetType.Name)
                If TypeOf answer Is [Delegate] Then
                    ' After this tick ends: a tick does not come again while it runs, and the
                    ' answer may open the next message box.
                    f.BeginInvoke(CType(answer, [Delegate]), f)
                Else
                    f.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
