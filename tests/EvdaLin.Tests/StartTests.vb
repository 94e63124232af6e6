Imports System.Reflection

''' <summary>
''' The start: splash and staff login, the first-start rate and network forms, repair and restore,
''' the clock guard and what closing the main window writes. A MainForm is disposed, never closed,
''' at the end of a test: its Closing ends the process.
''' </summary>
Public Class StartTests

    ''' <summary>Runs one of the form's own (private) handlers, as its event would.</summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal handler As String, ByVal ParamArray args() As Object)
        ' Only private instance methods are found. An exception thrown by the handler reaches the
        ' caller wrapped in a TargetInvocationException.
        target.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    <Fact>
    Public Sub LaterStartRefusesAWrongPasswordThenOpensTheMainWindow()
        FreshDatabases()
        Rows("interopt", "update SettingsRate set LowRate=20, HighRate=25")
        Rows("interopt", "insert into SettingsIp values ('Network Control','off','0'), ('NCPort','na','10061'), ('RebootClient','na','0')")
        ' Sales holds entry 5 with session 7, matching the maxima set below.
        Rows("interops", "insert into Sales (Tnum, EntryNumber) values ('7', 5)")
        employname = ""
        splashcloseflag = 0
        Dim m As New MainForm
        ' The registry values as the last run left them, with the maxima the databases hold.
        inttnummax = 7
        intEntryNumber = 5
        ' The tick runs with these maxima set.
        Raise(m, "Timermaxtnum_Tick", m, EventArgs.Empty)
        Dim splash As New FormSplash
        splash.Show()
        Try
            Dim refused As Boolean
            ' The clicks run after the helper's tick returns, so it can answer the refusal message.
            Dim login As Action(Of Form) = Sub(f)
                                               ' BeginInvoke queues both logins on the login form's
                                               ' thread, after the current handler returns.
                                               f.BeginInvoke(New MethodInvoker(Sub()
                                                                                   LoginAs("wrong")(f)
                                                                                   ' The wrong login counts as refused only if the form
                                                                                   ' is still showing and no one is logged in.
                                                                                   refused = f.Visible AndAlso employname = ""
                                                                                   LoginAs("owner")(f)
                                                                               End Sub))
                                           End Sub
            ' The login action handles the login form. The OK answers the refusal message.
            Using d As New Dialogs(login, DialogResult.OK)
                m.Show()
                Assert.True(WaitFor(Function() m.Enabled AndAlso splash.IsDisposed, 10000))
                ' The login form appears in Seen as a "form:" entry, followed by the one message
                ' it raised.
                Assert.Equal({"form:FormLogin", "Invalid name or password."}, d.Seen)
            End Using
            Assert.True(refused)
            Assert.Equal("Owner", employname)
            ' The owner gets the first three buttons but not the fourth.
            Assert.True(m.Button1.Enabled And m.Button2.Enabled And m.Button3.Enabled)
            Assert.False(m.Button4.Enabled)
            ' Only the successful login is recorded.
            Assert.Equal({"Owner"}, Rows("interopt", "select EmpName from EmpLogin").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Finally
            ' The registry is the machine's: leave it as fresh databases expect it.
            inttnummax = 0
            intEntryNumber = 0
            Raise(m, "Timermaxtnum_Tick", m, EventArgs.Empty)
            m.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FirstStartRateFormSavesTheRatesAndLeavesTheNetworkFormNext()
        FreshDatabases()
        ' Both first-start flags are set, as on a machine with no settings yet.
        setuprateflag = 1
        setupnetworkflag = 1
        Dim r As New FormSettingsRate()
        r.Show()
        r.txtshopname.Text = "Corner Shop"
        r.txtlow.Text = "20"
        r.txthigh.Text = "25"
        r.txtminrental.Text = "10"
        r.txtgrace.Text = "5"
        r.txtpromo.Text = "10"
        r.txtsalesaccounting.Text = "24"
        r.chknointernet.Checked = True
        ' A successful save closes and disposes the form.
        r.btnsave.PerformClick()
        Assert.True(r.IsDisposed)
        Dim row As DataRow = Rows("interopt", "select * from SettingsRate where ComputerName='Computer Timer'").Rows(0)
        ' Val turns text and numeric columns alike into Doubles. The 20.0 makes the expected array
        ' Double as well, so each pair compares as numbers.
        Assert.Equal({20.0, 25, 0, 10, 5, 10, 1000000, 1, 24}, {"LowRate", "HighRate", "SingleRate", "MinimumRental", "GracePeriod", "PromoName", "PreviousPromoIndex", "NoInternetAccess", "SalesAccounting"}.Select(Function(c) Val(row(c).ToString)))
        Assert.Equal("Corner Shop", row("ShopName"))
    End Sub

    <Fact>
    Public Sub NetworkFormSavesThreeStationsOnLoopback()
        FreshDatabases()
        ' Cleared before the form loads, then set back to "on" in the Finally.
        networkcontrol = ""
        broadcastportl = 10061
        Dim f As New formSettingsIP()
        f.Show()
        Try
            f.rbnon.Checked = True
            f.rbnlenient.Checked = True
            ' Val reads the count, as the save's first check does.
            f.txtnc.Text = "3@"
            f.txtIp1.Text = "127.0.0.11"
            f.txtIp2.Text = "127.0.0.12"
            f.txtIp3.Text = "127.0.0.13"
            f.txtpt1.Text = "15001"
            f.txtpt2.Text = "15002"
            f.txtpt3.Text = "15003"
            f.txtipgateway.Text = "127.0.0.1"
            f.txtipserver.Text = "127.0.0.1"
            f.txtptbroadcast.Text = "15000"
            f.txtclientpassword.Text = "station"
            ' Without interocu.dll the backup copy after the save throws, before the save ends the
            ' program.
            IO.File.Delete(Dir & "interocu.dll")
            Using d As New Dialogs()
                ' A port that is not a number is refused with the range message.
                f.txtpt2.Text = "15002@"
                f.btnSave.PerformClick()
                f.txtpt2.Text = "15002"
                ' Again, a port that is not a number.
                f.txtptbroadcast.Text = "15000@"
                f.btnSave.PerformClick()
                f.txtptbroadcast.Text = "15000"
                ' The third save passes both checks, saves, and then throws while making the
                ' backup copy.
                Assert.Throws(Of IO.FileNotFoundException)(Sub() f.btnSave.PerformClick())
                ' Only each message's first line, up to the first carriage return, is compared.
                Assert.Equal({"Server Port number of Computer 2 is invalid.", "Broadcast Port number is invalid.", "Settings saved. Please restart this program."}, d.Seen.Select(Function(m) m.Split(ControlChars.Cr)(0)))
            End Using
        Finally
            networkcontrol = "on"
            f.Dispose()
        End Try
        Dim saved = Rows("interopt", "select ComputerName, IpAddress, ComputerPort from SettingsIp order by ComputerName").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray))
        ' Rows the form does not edit, such as NCPort and RebootClient, keep their fresh values.
        Assert.Equal({"Broadcast Computer||15000", "ClientAccessPassword|station|", "Computer 1|127.0.0.11|15001", "Computer 2|127.0.0.12|15002", "Computer 3|127.0.0.13|15003", "Gateway|127.0.0.1|", "NCPort|na|10061", "Network Control|on|0", "RebootClient|na|0", "Server Computer|127.0.0.1|"}, saved)

        ' Opened again, the form shows what was saved.
        Dim f2 As New formSettingsIP()
        f2.Show()
        Try
            ' The count typed as "3@" was saved as 3.
            Assert.Equal({"3", "127.0.0.13", "15003", "127.0.0.1"}, {f2.txtnc.Text, f2.txtIp3.Text, f2.txtpt3.Text, f2.txtipserver.Text})
            Assert.True(f2.rbnon.Checked And f2.rbnlenient.Checked)
        Finally
            f2.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RepairCompactsInPlaceAndRestorePutsBackTheBackupForTheOwnerOnly()
        FreshDatabases()
        ' The backups are taken before the Soda row is inserted, so a restore removes that row.
        For Each pair As String() In {({"interopt", "interobt"}), ({"interops", "interobs"}), ({"interocu", "interobc"})}
            IO.File.Copy(Dir & pair(0) & ".dll", Dir & pair(1) & ".dll")
        Next
        Rows("interopt", "insert into Items values ('Soda', 15)")
        Dim f As New FormRepairRestore()
        f.Show()
        Try
            Using d As New Dialogs()
                ' An Admin who is not Owner is refused the restore, so the row stays.
                employname = "Admin"
                adminrestore = 0
                f.btnrestore.PerformClick()
                Assert.Equal(1, Rows("interopt", "select * from Items").Rows.Count)

                employname = "Owner"
                ' The repair keeps the data and leaves no "*2.dll" working copies behind.
                f.btnrepair.PerformClick()
                Assert.Equal(1, Rows("interopt", "select * from Items").Rows.Count)
                Assert.Empty(IO.Directory.GetFiles(Dir, "intero*2.dll"))
                Assert.Equal({"Please log in using 'Owner' account.", "Databases repaired."}, d.Seen)
            End Using
        Finally
            f.Dispose()
        End Try

        ' employname is still Owner, so this restore goes ahead and then closes the form.
        Dim f2 As New FormRepairRestore()
        f2.Show()
        Using d As New Dialogs()
            f2.btnrestore.PerformClick()
            Assert.Equal({"Databases restored from the last backup."}, d.Seen)
        End Using
        Assert.True(f2.IsDisposed)
        Assert.Equal(0, Rows("interopt", "select * from Items").Rows.Count)
        Assert.Equal(1, Rows("interopt", "select * from SysTimeRecord where Name='restoreddb'").Rows.Count)
    End Sub

    <Fact>
    Public Sub PowerCutIsConfirmedOnlyWithTheAdminOrOwnerPassword()
        FreshDatabases()
        ' Starts at 1, so the drop to 0 after the wrong password shows that the refusal resets it.
        brownoutfromformbrownoutflag = 1
        Dim f As New Formbrownout()
        f.Show()
        Using d As New Dialogs()
            f.cboname.Text = "Admin"
            f.txtpassword.Text = "owner"
            f.btnok.PerformClick()
            Assert.Equal(0, brownoutfromformbrownoutflag)
            f.txtpassword.Text = "admin"
            ' The matching password for Admin sets the flag back to 1 and closes the form.
            f.btnok.PerformClick()
            Assert.Equal({"Invalid password."}, d.Seen)
        End Using
        Assert.Equal(1, brownoutfromformbrownoutflag)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClockGuardLogsAChangeAndSetsTheClockBackOnlyForARunningSession()
        FreshDatabases()
        employname = "Owner"
        Dim m As New MainForm
        Dim dtprevious As FieldInfo = GetType(MainForm).GetField("dtprevious", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim old As Date = Now.AddMinutes(-5)
        Try
            Using d As New Dialogs()
                ' Within a minute nothing is logged, and the ticks' lag does not add up.
                dtprevious.SetValue(m, Now.AddSeconds(-50))
                Raise(m, "Timeraddseconds_Tick", m, EventArgs.Empty)
                Raise(m, "Timerchecktimechange_Tick", m, EventArgs.Empty)
                Assert.Equal(0, Rows("interopt", "select * from EmpLogin").Rows.Count)
                Assert.True(Math.Abs(Now.Subtract(CDate(dtprevious.GetValue(m))).TotalSeconds) < 5)

                ' No running session: the new time is accepted.
                Array.Clear(inflag, 0, inflag.Length)
                dtprevious.SetValue(m, old)
                ' The public TimeChanged handler takes the same path as the tick, with no session
                ' running.
                m.TimeChanged(Nothing, EventArgs.Empty)
                Assert.True(Math.Abs(Now.Subtract(CDate(dtprevious.GetValue(m))).TotalSeconds) < 5)
                Assert.Empty(d.Seen)

                ' A running session: the clock is set back, which this machine refuses.
                inflag(2) = "in"
                dtprevious.SetValue(m, old)
                Raise(m, "Timerchecktimechange_Tick", m, EventArgs.Empty)
                Assert.Equal(1, d.Seen.Count)
                Assert.StartsWith("The system time could not be set to ", d.Seen(0))
            End Using
            ' Two rows, one for each accepted or reverted change, and each records the old time.
            Dim logged = Rows("interopt", "select EmpName from EmpLogin").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)))
            Assert.Equal(2, logged.Count)
            Assert.All(logged, Sub(s) Assert.Equal("Owner - time changed | oldtime = " & old.ToShortDateString & " " & old.ToShortTimeString, s))
        Finally
            ' inflag is shared by every test, so the running mark is cleared.
            inflag(2) = ""
            m.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingWritesTheLogoutTimeAndTheLastRunTime()
        FreshDatabases()
        ' The login an hour ago that Closing must complete with a logout time.
        timelogin = Now.AddHours(-1)
        strtimelogin = timelogin.ToShortTimeString
        Rows("interopt", "insert into EmpLogin (EmpName, DateIn, TimeIn, EntryNumber) values ('Owner', ?, ?, 1)", CStr(timelogin), strtimelogin)
        Dim m As New MainForm
        Try
            ' The tick records the current time as the last run time.
            Raise(m, "TimerChangeTime_Tick", m, EventArgs.Empty)
            Assert.True(Math.Abs(Now.Subtract(CDate(Rows("interopt", "select SystemTime from SysTimeRecord where Name='systime'").Rows(0)(0))).TotalSeconds) < 5)

            ' Without the SysTimeRecord table Closing fails after the logout time, before it ends
            ' the program.
            Rows("interopt", "drop table SysTimeRecord")
            ' The handler's exception arrives wrapped, because Raise calls it through reflection.
            Assert.Throws(Of TargetInvocationException)(Sub() Raise(m, "MainForm_Closing", m, New ComponentModel.CancelEventArgs))
            Dim row As DataRow = Rows("interopt", "select DateOut, TimeOut from EmpLogin").Rows(0)
            Assert.True(Math.Abs(Now.Subtract(CDate(row(0))).TotalSeconds) < 5)
            ' TimeOut holds the short time of the same moment as DateOut.
            Assert.Equal(CDate(row(0)).ToShortTimeString, row(1))
        Finally
            m.Dispose()
        End Try
    End Sub
End Class
