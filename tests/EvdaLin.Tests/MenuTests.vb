Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' The menus of the main window: the forms they open, backup and compact, and the commands sent
''' to the connected clients. The main window is made but not loaded; the tests set the globals
''' its load would have set.
''' </summary>
Public Class MenuTests
    Implements IDisposable

    ''' <summary>
    ''' Binding flags that reach public and private, instance and shared members, so the tests can
    ''' read a form's controls and fields by name.
    ''' </summary>
    Private Const Any As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
    Private ReadOnly main As MainForm
    Private ReadOnly clients As New List(Of TcpClient)

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts from fresh databases and a
    ''' new, unloaded MainForm.
    ''' </summary>
    Public Sub New()
        FreshDatabases()
        main = New MainForm
        employname = "Owner"
        nc = 2
        ' Upper bound 101 gives indexes 0 through 101, enough for station number 101.
        connectionflag = New Integer(101) {}
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both ends of every loopback connection that Station opened are closed here.
        For Each c As TcpClient In clients
            c.Close()
        Next
        main.Dispose()
    End Sub

    ''' <summary>A field or a WithEvents control (a property) of a form.</summary>
    Private Shared Function Member(ByVal o As Object, ByVal name As String) As Object
        ' WithEvents controls are properties, so properties are tried first. A name that is
        ' neither a property nor a field fails with NullReferenceException on GetField's result.
        Dim p As PropertyInfo = o.GetType.GetProperty(name, Any)
        If p IsNot Nothing Then Return p.GetValue(o)
        Return o.GetType.GetField(name, Any).GetValue(o)
    End Function

    ''' <summary>Clicks a dialog's button once the Dialogs tick that fills it has returned: Mono
    ''' does not run a timer's tick again while it runs, so a box the click opens would wait.</summary>
    Private Shared Sub Later(ByVal f As Form, ByVal button As String)
        f.BeginInvoke(New MethodInvoker(AddressOf CType(Member(f, button), Button).PerformClick))
    End Sub

    Private Sub Click(ByVal item As String)
        ' The main window's menus are MenuItem objects, so a cast to MenuItem is enough to click
        ' them.
        CType(Member(main, item), MenuItem).PerformClick()
    End Sub

    ''' <summary>Gives the main window station n with a live connection to a client on
    ''' 127.0.0.1:port, marked connected or not; returns what the client reads.</summary>
    Private Function Station(ByVal n As Integer, ByVal port As Integer, ByVal connected As Boolean) As BinaryReader
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        ' ReuseAddress lets a test bind its fixed port again straight after an earlier run has
        ' closed it.
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        Dim client As New TcpClient("127.0.0.1", port)
        ' Only one connection is needed, so the listener stops after accepting it. The accepted
        ' end becomes the station's Stream, and the client end becomes the reader.
        Dim accepted As TcpClient = listener.AcceptTcpClient()
        listener.Stop()
        clients.Add(client)
        clients.Add(accepted)
        Dim f As New Form1
        f.sendeeIp = "127.0.0.1" & n
        ' Stream is a private field of Form1, set here so the window's sends go to this socket.
        GetType(Form1).GetField("Stream", Any).SetValue(f, accepted.GetStream())
        CType(Member(main, "frm"), Form1())(n) = f
        connectionflag(n) = If(connected, 1, 0)
        ' A read waits at most 3 seconds, so a message that never arrives fails the test instead
        ' of hanging it.
        client.ReceiveTimeout = 3000
        ' ReadString expects length-prefixed strings, as BinaryWriter.Write(String) sends them.
        Return New BinaryReader(client.GetStream())
    End Function

    <Fact>
    Public Sub ItemsAndNetworkOpenFormPassBehindTheirGates()
        Dim tags As New List(Of String)
        Dim record As New Action(Of Form)(Sub(f)
                                              tags.Add(CStr(f.Tag))
                                              f.DialogResult = DialogResult.Cancel
                                          End Sub)
        adminitems = 1
        adminnetwork = 0
        ' Answers are taken in order: record for the first FormPass, OK for the two refusal boxes,
        ' and record for the last FormPass.
        Using d As New Dialogs(record, DialogResult.OK, DialogResult.OK, record)
            employname = "Admin"
            ' As Admin with adminitems 1, Items opens FormPass. Network with adminnetwork 0 is
            ' refused with the "Owner" box.
            Click("mnuItems")
            Click("mnuNetwork")
            ' Ana has no admin rights, so Items is refused with the "Owner or Admin" box.
            employname = "Ana"
            Click("mnuItems")
            employname = "Owner"
            Click("mnuNetwork")
            Assert.Equal({"form:FormPass", "Please log in using 'Owner' account.", "Please log in using 'Owner' or 'Admin' account.", "form:FormPass"}, d.Seen)
        End Using
        Assert.Equal({"items", "network"}, tags)
    End Sub

    ''' <summary>How many of this process's open files are the database file named.</summary>
    Private Shared Function OpenHandles(ByVal file As String) As Integer
        ' Lists /proc/<pid>/fd, where each open descriptor is a link to its target path, and
        ' counts the links that end in the file name. This only works on Linux.
        Dim ls As Process = Process.Start(New ProcessStartInfo("ls", "-l /proc/" & Process.GetCurrentProcess.Id & "/fd") With {.RedirectStandardOutput = True, .UseShellExecute = False})
        Return ls.StandardOutput.ReadToEnd.Split(ControlChars.Lf).Count(Function(l) l.EndsWith("/" & file))
    End Function

    <Fact>
    Public Sub ItemsAreAddedAndRepricedAndLeaveNoDatabaseOpen()
        Dim f As New FormAddItem
        f.Show()
        Try
            Using d As New Dialogs()
                For Each item As String() In {({"Soda", "15"}), ({"Chips", "7"})}
                    f.txtitemname.Text = item(0)
                    f.txtprice1.Text = item(1)
                    f.btnadd.PerformClick()
                Next
                ' After two additions, no handle to interopt.dll may remain open.
                Assert.Equal(0, OpenHandles("interopt.dll"))
                f.cbxitemname1.SelectedIndex = f.cbxitemname1.FindStringExact("Soda")
                f.txtprice2.Text = "9"
                f.btnedit.PerformClick()
                Assert.Equal({"New item added.", "New item added.", "Item price changed."}, d.Seen)
            End Using
        Finally
            f.Dispose()
        End Try
        ' Soda was added at 15 and repriced to 9. Chips keeps 7.
        Assert.Equal({"Chips|7", "Soda|9"}, Rows("interopt", "select ItemName, ItemPrice from Items order by ItemName").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1)))
    End Sub

    <Fact>
    Public Sub CloseProgramsSavesTheListLowerCased()
        Using d As New Dialogs(New Action(Of Form)(Sub(f)
                                                       CType(Member(f, "TextBox1"), TextBox).Text = "NotePad"
                                                       CType(Member(f, "btnsave"), Button).PerformClick()
                                                   End Sub))
            Click("mnucloseclientprograms")
            Assert.Equal({"form:Formcloseprog"}, d.Seen)
        End Using
        ' The global keeps the list lower-cased, while the table stores it as it was typed.
        Assert.Equal("notepad", prog1l)
        Assert.Equal("NotePad", Rows("interopt", "select Prog1 from SettingsRate").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub HideDrivesWritesTheMasksAndIsRefusedWithoutThePrivilege()
        Dim systemDriveLocked As Boolean = True
        Using d As New Dialogs(New Action(Of Form)(Sub(f)
                                                       ' CheckBox1 is cleared first; cbxc is read after
                                                       ' that change, so the assertion covers its state
                                                       ' then.
                                                       CType(Member(f, "CheckBox1"), CheckBox).Checked = False
                                                       systemDriveLocked = Not CType(Member(f, "cbxc"), CheckBox).Enabled
                                                       CType(Member(f, "cbxc"), CheckBox).Checked = True
                                                       CType(Member(f, "CheckBoxc"), CheckBox).Checked = True
                                                       ' The save opens a message box, so it is clicked
                                                       ' through Later.
                                                       Later(f, "btnSave")
                                                   End Sub))
            Click("mnuhidedrive")
            employname = "Admin"
            ' The second click, as Admin without admindesktop, is refused before the form opens.
            admindesktop = 0
            Click("mnuhidedrive")
            Assert.Equal({"form:FormDesktopLock", "The new settings will be in effect after a reboot.", "Please log in using 'Owner' account."}, d.Seen)
        End Using
        Assert.False(systemDriveLocked)
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer")
            ' 67108863 is 2^26 − 1, with all 26 low bits set; the expected mask clears bit 2
            ' (value 4).
            Assert.Equal(67108863 - 4, key.GetValue("NoDrives"))
            Assert.Equal(67108863 - 4, key.GetValue("NoViewOnDrive"))
        End Using
    End Sub

    <Fact>
    Public Sub CreateCustomerAddsAnAccount()
        Using d As New Dialogs(New Action(Of Form)(Sub(f)
                                                       CType(Member(f, "txtname"), TextBox).Text = "Cara"
                                                       CType(Member(f, "txtpassword"), TextBox).Text = "pw"
                                                       CType(Member(f, "txtpasswordconfirm"), TextBox).Text = "pw"
                                                       Later(f, "btnsubmit")
                                                   End Sub))
            Click("mnuCreateCust")
            Assert.Equal("form:FormCustNew", d.Seen(0))
            ' Contains is used because the message holds more text around "New name created.".
            Assert.Contains("New name created.", d.Seen(1))
        End Using
        ' The parameters are bound by position, name first and password second.
        Assert.Equal(1, Rows("interocu", "select * from Passname where CustomerName = ? and CustomerPassword = ?", "Cara", "pw").Rows.Count)
    End Sub

    <Fact>
    Public Sub BackupCopiesTheThreeDatabases()
        Using d As New Dialogs()
            Click("mnubackupdb")
            Assert.Equal({"Database backup finished."}, d.Seen)
        End Using
        ' Each live database is paired with its backup file; the bytes must match exactly.
        For Each pair As String() In {New String() {"interopt", "interobt"}, New String() {"interops", "interobs"}, New String() {"interocu", "interobc"}}
            Assert.Equal(File.ReadAllBytes(Dir & pair(0) & ".dll"), File.ReadAllBytes(Dir & pair(1) & ".dll"))
        Next
    End Sub

    <Fact>
    Public Sub CompactWaitsForOpenSessionsAndKeepsTheData()
        ' The flag is reset so an error left by an earlier test cannot block compacting.
        compacterrorflag = 0
        ' An open Timer row makes the first compact refuse; it is deleted before the second click.
        Rows("interopt", "insert into Timer (ComputerName, Tnum, TextTNUM) values ('Computer 1', '1', '1')")
        Rows("interopt", "insert into Items (ItemName, ItemPrice) values ('Soda', 25)")
        Using d As New Dialogs()
            Click("mnuCompactDatabase")
            Rows("interopt", "delete from Timer")
            Click("mnuCompactDatabase")
            Assert.Equal({"Please log out all timers before compacting the database.", "Finished compacting database."}, d.Seen)
        End Using
        ' A row written before compacting must still be there afterwards.
        Assert.Equal("Soda", Rows("interopt", "select ItemName from Items").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub SendSettingsGoesOnlyToConnectedStations()
        ' 20.0 is sent as "serverlow20".
        ratelow = 20.0
        Dim one As BinaryReader = Station(1, 13601, True)
        Dim two As BinaryReader = Station(2, 13602, False)
        Click("mnusendsettings")
        Assert.Equal("serverclientip0127.0.0.11", one.ReadString())
        Dim rest As New List(Of String)
        ' Twenty more reads make 21 messages in all, so rest(19) is the last one.
        For n As Integer = 2 To 21
            rest.Add(one.ReadString())
        Next
        Assert.Contains("serverlow20", rest)
        Assert.Contains("serverownerpassowner", rest)
        Assert.Equal("serverclientaccess", rest(19).Substring(0, 18))
        two.BaseStream.ReadTimeout = 300
        ' The unconnected station must receive nothing, so a read that times out after 300 ms
        ' raises IOException.
        Assert.Throws(Of IOException)(Function() two.ReadString())
    End Sub

    <Fact>
    Public Sub SendSystemTimeMarksTheStation()
        Dim one As BinaryReader = Station(1, 13611, True)
        Click("mnusendsystemtime")
        Dim message As String = one.ReadString()
        Assert.StartsWith("serversendsystime", message)
        ' "serversendsystime" is 17 characters long, and the date after it must lie within the
        ' last 5 seconds.
        Assert.InRange(CDate(message.Substring(17)), Now.AddSeconds(-5), Now)
        ' Sending the time also sets IsSendsystime on that station's window.
        Assert.Equal(1, CType(Member(main, "frm"), Form1())(1).IsSendsystime)
    End Sub

    <Fact>
    Public Sub SendEmployeeNamesAndTheOneDeleted()
        Rows("interopt", "insert into Emppassname (EmpName, EmployeePassword) values ('Ana', 'pw')")
        Using emp As New FormEmp, d As New Dialogs(DialogResult.Yes)
            emp.Show()
            CType(Member(emp, "ComboBox2"), ComboBox).Text = "Ana"
            ' Deleting Ana leaves her name pending, and it is sent after the stored employees.
            CType(Member(emp, "btndelete"), Button).PerformClick()
            Assert.Equal({"Delete employee Ana ?"}, d.Seen)
        End Using
        Dim one As BinaryReader = Station(1, 13621, True)
        Click("mnusendempnametoclients")
        Dim got As New List(Of String)
        For n As Integer = 1 To 5
            got.Add(one.ReadString())
        Next
        Assert.Equal({"serverempnameOwner", "serveremppassowner", "serverempnameAdmin", "serveremppassadmin", "serverdeleteempnameAna"}, got)
        ' Sending the deleted name resets senddeletenameflag to 0.
        Assert.Equal(0, senddeletenameflag)
    End Sub

    <Fact>
    Public Sub DoNotRunIsSent()
        Dim one As BinaryReader = Station(1, 13631, True)
        Click("mnudonotrun")
        Assert.Equal("serverdonotrun", one.ReadString())
    End Sub

    <Fact>
    Public Sub InternetDenyAndAllowAreStoredShownAndSent()
        Dim one As BinaryReader = Station(1, 13641, True)
        Dim allow As MenuItem = CType(Member(main, "mnuallowinternet"), MenuItem)
        Dim deny As MenuItem = CType(Member(main, "mnudenyinternet"), MenuItem)
        deny.PerformClick()
        Assert.Equal("dontallowinternetfromserver", one.ReadString())
        ' NoInternetAccess is stored as 1 for deny and 0 for allow. SQLite returns it as a Long,
        ' hence 1L.
        Assert.Equal(1L, Rows("interopt", "select NoInternetAccess from SettingsRate").Rows(0)(0))
        ' Only the opposite command stays enabled after each click.
        Assert.True(allow.Enabled)
        Assert.False(deny.Enabled)
        allow.PerformClick()
        Assert.Equal("allowinternetfromserver", one.ReadString())
        Assert.Equal(0L, Rows("interopt", "select NoInternetAccess from SettingsRate").Rows(0)(0))
        Assert.False(allow.Enabled)
        Assert.True(deny.Enabled)
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        Using d As New Dialogs()
            Click("mnuabout")
            ' The box shows the window title, a line break, and the assembly version.
            Assert.Equal(main.Text & vbCrLf & "Version " & GetType(MainForm).Assembly.GetName().Version.ToString, d.Seen(0))
        End Using
    End Sub

    <Fact>
    Public Sub NoteIsStoredAsAnActivityRowAndCancelStoresNothing()
        employname = "Admin"
        intEmpLogEntryNumber = 7
        ' Only one handler is given, so the second note dialog is left to the default answer and
        ' stores nothing.
        Using d As New Dialogs(New Action(Of Form)(Sub(f)
                                                       f.Controls.OfType(Of TextBox).First.Text = "till short by 5"
                                                       f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                                   End Sub))
            Click("mnunote")
            Click("mnunote")
        End Using
        Dim note As DataTable = Rows("interopt", "select * from EmpLogin")
        Assert.Equal(1, note.Rows.Count)
        Assert.Equal("Admin - note | till short by 5", note.Rows(0)("EmpName"))
        ' EntryNumber is intEmpLogEntryNumber plus one: 7 + 1 = 8.
        Assert.Equal(8L, note.Rows(0)("EntryNumber"))
        ' A note is logged as a closed row, with DateOut equal to DateIn.
        Assert.Equal(note.Rows(0)("DateIn"), note.Rows(0)("DateOut"))
    End Sub

    <Fact>
    Public Sub PauseAllIsEnabledAgainAfterResumeAll()
        Dim timer As Timer = CType(Member(main, "Timerpauseallenable"), Timer)
        ' The timer interval is shortened to 50 ms so the test does not wait for the real one.
        timer.Interval = 50
        Click("mnuResumeAll")
        Dim pauseAll As MenuItem = CType(Member(main, "mnuPauseAll"), MenuItem)
        Assert.False(pauseAll.Enabled)
        Assert.True(WaitFor(Function() pauseAll.Enabled))
        ' Once it has re-enabled Pause All, the timer stops itself.
        Assert.False(timer.Enabled)
    End Sub
End Class
