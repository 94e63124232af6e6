''' <summary>
''' The dialogs MainForm and Form1 open: logging back in, the owner's password, the summary,
''' customer information and the transfer of a session.
''' </summary>
Public Class DialogTests
    Implements IDisposable
    ''' <summary>
    ''' The window StartMain builds; it is kept in a field so Dispose can release it after the test,
    ''' and Transfer can reach its menu.
    ''' </summary>
    Private main As MainForm

    ''' <summary>The main window on three stations with network control off, Owner logged in.</summary>
    Private Function StartMain() As MainForm
        FreshDatabases()
        ' The rates are written before MainForm is made, so its load reads LowRate 20, HighRate 25
        ' and SingleRate 20.
        Rows("interopt", "update SettingsRate set LowRate = 20, HighRate = 25, SingleRate = 20")
        ' These SettingsIp rows must also exist before the window is made, so its load finds
        ' Network Control set to off.
        Rows("interopt", "insert into SettingsIp values ('Network Control','off','0'), ('NCPort','na','10061'), ('RebootClient','na','0')")
        ' employname is set first because the window's login flow and its label depend on who is
        ' logged in.
        employname = "Owner"
        ' The login the window asks for is answered with the owner's password. The window is
        ' created and shown inside this block, so that prompt is handled here.
        Using New Dialogs(LoginAs("owner"))
            main = New MainForm
            main.Show()
        End Using
        Return main
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' main is Nothing in tests that never call StartMain, such as the one that drives FormPass
        ' directly.
        If main IsNot Nothing Then main.Dispose()
    End Sub

    Private Function Station(ByVal n As Integer) As Form1
        ' Stations are the MDI children titled "Computer n"; First throws if no child has that
        ' title.
        Return main.MdiChildren.OfType(Of Form1).First(Function(f) f.Text = "Computer " & n)
    End Function

    ''' <summary>Fills FormLogin2 or FormPass and presses OK once for each password in turn, then
    ''' cancels the dialog if it is still open.</summary>
    Private Function Typed(ByVal name As String, ByVal ParamArray passwords() As String) As Action(Of Form)
        ' The name is set at once. The OK presses are posted with BeginInvoke so that they run
        ' after this handler returns, which lets each message box a press opens be answered in
        ' turn.
        Return Sub(f As Form)
                   ' Nothing leaves the name box untouched, which is how the FormPass tests call
                   ' it.
                   If name IsNot Nothing Then f.Controls("txtname").Text = name
                   f.BeginInvoke(Sub()
                                     For Each pw As String In passwords
                                         f.Controls("txtpassword").Text = pw
                                         CType(f.Controls("btnok"), Button).PerformClick()
                                     Next
                                     ' If every password was refused, the dialog is still open, so
                                     ' it is cancelled to let ShowDialog return.
                                     If f.Visible Then f.DialogResult = DialogResult.Cancel
                                 End Sub)
               End Sub
    End Function

    <Fact>
    Public Sub LogInAfterLogOutUnlocksAndLogOutClosesThatRow()
        Dim m As MainForm = StartMain()
        ' Logging out disables the Edit menu; the tests read that menu as the window's locked
        ' state.
        m.mnuLogOut.PerformClick()
        Assert.False(m.mnuEdit.Enabled)
        ' The first OK with "wrong" shows the error box and keeps the dialog open; the second OK
        ' with "admin" logs in.
        Using d As New Dialogs(Typed("admin", "wrong", "admin"))
            m.mnuLogin.PerformClick()
            Assert.Equal({"form:FormLogin2", "Invalid name or password."}, d.Seen)
        End Using
        ' The menu is re-enabled after the dialog closes, not during the click, so the test polls
        ' for up to 3 seconds.
        Assert.True(WaitFor(Function() m.mnuEdit.Enabled, 3000))
        Assert.Equal("Admin", m.Label1.Text)
        ' The login writes an open Emplogin row (DateOut null) stamped with the timelogin and
        ' strtimelogin globals.
        Assert.Equal(1, Rows("interopt", "select * from Emplogin where EmpName = 'Admin' and DateIn = ? and TimeIn = ? and DateOut is null", CStr(timelogin), strtimelogin).Rows.Count)
        m.mnuLogOut.PerformClick()
        ' Logging out fills DateOut on that row, so no open row remains.
        Assert.Equal(0, Rows("interopt", "select * from Emplogin where DateOut is null").Rows.Count)
    End Sub

    <Fact>
    Public Sub CancelledLogInLeavesTheWindowLocked()
        Dim m As MainForm = StartMain()
        m.mnuLogOut.PerformClick()
        ' No handler is given, so the login dialog closes without a name or password being
        ' entered.
        Using New Dialogs()
            m.mnuLogin.PerformClick()
        End Using
        ' WaitFor must time out here. The short 1.5 second wait keeps the test fast while still
        ' giving the window time to unlock by mistake.
        Assert.False(WaitFor(Function() m.mnuEdit.Enabled, 1500))
    End Sub

    <Fact>
    Public Sub EmployeesOpensOnlyAfterTheRightPassword()
        Dim m As MainForm = StartMain()
        Using d As New Dialogs(Typed(Nothing, "wrong", "owner"))
            m.mnuEmployees.PerformClick()
            ' The order is fixed: the password form, its error box after "wrong", then FormEmp
            ' after "owner".
            Assert.Equal({"form:FormPass", "Invalid password.", "form:FormEmp"}, d.Seen)
        End Using
        ' Opening the employee screen logs a row named "Owner - employees", stamped with the
        ' timeloginpass globals.
        Assert.Equal(1, Rows("interopt", "select * from Emplogin where EmpName = 'Owner - employees' and DateIn = ? and TimeIn = ?", CStr(timeloginpass), strtimeloginpass).Rows.Count)
    End Sub

    <Fact>
    Public Sub RateOpensNothingWhenCancelled()
        Dim m As MainForm = StartMain()
        Using d As New Dialogs()
            ' With no handler the password dialog ends unanswered, so FormSettingsRate never
            ' opens.
            m.mnuRate.PerformClick()
            Assert.Equal({"form:FormPass"}, d.Seen)
        End Using
        Using d As New Dialogs(Typed(Nothing, "owner"))
            m.mnuRate.PerformClick()
            Assert.Equal({"form:FormPass", "form:FormSettingsRate"}, d.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub ItemsNetworkAndFreeSessionFollowThePassword()
        ' This test drives FormPass directly, without MainForm, so it sets the globals that the
        ' window's load would otherwise set.
        FreshDatabases()
        employname = "Owner"
        networkcontrol = "off"
        setpassflag = 0
        ' Handlers match dialogs in the order they appear. Nothing leaves the second dialog,
        ' FormAddItem, to the default answer.
        Using d As New Dialogs(Typed(Nothing, "owner"), Nothing, Typed(Nothing, "owner"), Typed(Nothing, "owner"))
            For Each tag As String In {"items", "freesession", "network"}
                Dim pass As New FormPass
                pass.Tag = tag
                pass.ShowDialog()
            Next
            ' The freesession password opens no further form; its effect shows in setpassflag
            ' instead.
            Assert.Equal({"form:FormPass", "form:FormAddItem", "form:FormPass", "form:FormPass", "form:formSettingsIP"}, d.Seen)
        End Using
        Assert.Equal(1, setpassflag)
        ' setpassflag is a global, so it is reset here to keep its value out of later tests.
        setpassflag = 0
        ' The row that formSettingsIP's Save closes.
        Assert.Equal(1, Rows("interopt", "select * from Emplogin where EmpName = 'Owner - network' and DateIn = ? and TimeIn = ?", CStr(timeloginpass), strtimeloginpass).Rows.Count)
    End Sub

    <Fact>
    Public Sub ViewAllShowsARunningStationEachSecond()
        Dim m As MainForm = StartMain()
        ' The window enables itself only at the end of its load, and the stations are not ready
        ' before then.
        Assert.True(WaitFor(Function() m.Enabled))
        Dim st As Form1 = Station(1)
        Using New Dialogs()
            ' A rate must be chosen before btnIn starts a session. The empty Dialogs absorbs any
            ' box the start opens.
            st.Rbn20.Checked = True
            st.Btnin_Click(st.btnIn, EventArgs.Empty)
        End Using
        m.btnview.PerformClick()
        Dim view As FormSummary = m.MdiChildren.OfType(Of FormSummary).Single
        ' The summary fills its list on a timer, not when it is shown, so the test waits for the
        ' first row.
        Assert.True(WaitFor(Function() view.ListView1.Items.Count > 0, 2500))
        Dim row As ListViewItem = view.ListView1.Items(0)
        Assert.True(WaitFor(Function() row.SubItems(3).Text <> "", 2500))
        Dim first As String = row.SubItems(3).Text
        ' Column 3 must change between two reads, which shows the summary refreshes while the
        ' session runs.
        Assert.True(WaitFor(Function() row.SubItems(3).Text <> first, 2500))
        ' Column 1 mirrors the station's start time and column 4 its amount.
        Assert.Equal(st.lblin1.Text, row.SubItems(1).Text)
        Assert.Equal(st.lblamountview.Text, row.SubItems(4).Text)
    End Sub

    <Fact>
    Public Sub ClosingTheSummaryOnlyHidesIt()
        Dim m As MainForm = StartMain()
        Assert.True(WaitFor(Function() m.Enabled))
        m.btnview.PerformClick()
        Dim view As FormSummary = m.MdiChildren.OfType(Of FormSummary).Single
        view.Close()
        ' Close is intercepted: the form is hidden but kept, so btnview can show the same instance
        ' again.
        Assert.False(view.IsDisposed)
        Assert.False(view.Visible)
    End Sub

    <Fact>
    Public Sub CustomerInfoShowsACustomersSessionsAndTotals()
        Dim m As MainForm = StartMain()
        ' Cy has no Customer rows, so the first selection exercises the empty case.
        Rows("interocu", "insert into Passname (CustomerName) values ('Ann'), ('Bob'), ('Cy')")
        ' Ann's third row carries 'x' in the last column. The expected "3|1.5|2|3.5|80|77" lists
        ' all three rows but sums only the first two: low 1.5+0, high 0+2, all 1.5+2, before
        ' 30+50, after 27+50. Bob's row is not Ann's.
        Rows("interocu", "insert into Customer values ('Ann','1/2/2024 10:00:00 AM',1.5,0,1.5,30,27,null), ('Ann','1/3/2024 9:00:00 AM',0,2,2,50,50,null), ('Ann','1/4/2024 9:00:00 AM',1,0,1,20,20,'x'), ('Bob','1/3/2024 9:00:00 AM',3,0,3,60,60,null)")
        Dim shown As String = ""
        Using New Dialogs(New Action(Of Form)(Sub(f As Form)
                              Dim ci As FormCustInfo = f
                              ' Focus into the grid and out: a customer with no sessions, then one with.
                              Try
                                  For Each name As String In {"Cy", "Ann"}
                                      ci.cbxname.SelectedIndex = ci.cbxname.FindStringExact(name)
                                      ci.DataGrid1.Select()
                                      ci.cbxname.Select()
                                  Next
                              Catch ex As Exception
                                  ' A failure in the loop puts the exception type name in front of
                                  ' the totals, so the assertion message names it.
                                  shown = ex.GetType.Name
                              End Try
                              shown &= CType(ci.DataGrid1.DataSource, DataTable).Rows.Count & "|" & ci.lblhourslow.Text & "|" & ci.lblhourshigh.Text & "|" & ci.lblhoursall.Text & "|" & ci.lblamountbefore.Text & "|" & ci.lblamountafter.Text
                              ' Closing the dialog lets the menu click return.
                              ci.Close()
                          End Sub))
            m.mnuCustInfo.PerformClick()
        End Using
        Assert.Equal("3|1.5|2|3.5|80|77", shown)
    End Sub

    <Fact>
    Public Sub FreeSessionStartsOnlyAfterThePassword()
        Dim m As MainForm = StartMain()
        Dim st As Form1 = Station(1)
        ' Typed cancels the dialog after the one wrong password, so no session starts and btnIn
        ' stays "In".
        Using New Dialogs(Typed(Nothing, "wrong"))
            st.mnuFreeSession.PerformClick()
        End Using
        Assert.Equal("In", st.btnIn.Text)
        Using New Dialogs(Typed(Nothing, "owner"))
            st.mnuFreeSession.PerformClick()
        End Using
        Assert.Equal("FreeSession", st.lbltransactiontype.Text)
        Assert.Equal("Pause", st.btnIn.Text)
        ' Starting a free session from the station menu leaves setpassflag at 0, unlike the
        ' FormPass freesession path tested above.
        Assert.Equal(0, setpassflag)
    End Sub

    ''' <summary>Starts a session on the station and pauses it, as a transfer asks.</summary>
    Private Shared Function Paused(ByVal st As Form1) As Form1
        ' The first click starts the session and the second pauses it. Each waits for the next
        ' button to be enabled, because the transfer needs a paused session.
        Using New Dialogs()
            st.Rbn20.Checked = True
            st.Btnin_Click(st.btnIn, EventArgs.Empty)
            Assert.True(WaitFor(Function() st.btnIn.Enabled))
            st.Btnin_Click(st.btnIn, EventArgs.Empty)
            Assert.True(WaitFor(Function() st.btnOut.Enabled))
        End Using
        Return st
    End Function

    ''' <summary>Tools › Transfer Timer from one station to another.</summary>
    Private Sub Transfer(ByVal source As Integer, ByVal destination As Integer)
        Using d As New Dialogs(New Action(Of Form)(Sub(f As Form)
                                   Dim t As FormTransferComputer = f
                                   ' The combo boxes hold integers, so they are selected by
                                   ' station number, not by the text "Computer n".
                                   t.cbxsource.SelectedItem = source
                                   t.cbxdestination.SelectedItem = destination
                                   t.btnok.PerformClick()
                               End Sub))
            main.mnuTransfer.PerformClick()
            Assert.Equal({"form:FormTransferComputer"}, d.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub TransferMovesAPausedSessionToAnotherStation()
        StartMain()
        Dim one As Form1 = Paused(Station(1))
        Dim tnum As String = one.lbltransaction.Text
        ' lblamountbig reads like "P 10.00"; Mid from position 3 drops "P " and Val gives 10.
        Dim shown As Double = Val(Mid(one.lblamountbig.Text, 3))
        Transfer(1, 2)
        ' The transfer reassigns the session's Timer row to the destination computer by its
        ' TextTNUM.
        Assert.Equal("Computer 2", Rows("interopt", "select ComputerName from Timer where TextTNUM = ?", tnum).Rows(0)(0))
        Assert.Equal(1, Rows("interopt", "select * from Transfer where SourceComputer = 'Computer 1' and DestinationComputer = 'Computer 2'").Rows.Count)
        Assert.Equal(tnum, Station(2).lbltransaction.Text)
        ' inflag is indexed by station: the destination is now "in" and the source is cleared.
        Assert.Equal("in", inflag(2))
        Assert.Equal("", inflag(1))
        ' Billed on the new station at what the old one showed.
        Station(2).btnOut.PerformClick()
        ' Out writes the sale asynchronously, so the test waits for the Sales row before reading
        ' NetPCrental.
        Assert.True(WaitFor(Function() Rows("interops", "select * from Sales").Rows.Count = 1))
        Assert.Equal(shown, Rows("interops", "select NetPCrental from Sales").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub TransferredCustomersSessionIsStillTheCustomersAtOut()
        StartMain()
        Rows("interocu", "insert into Passname (CustomerName, CustomerPassword) values ('alice', 'pw')")
        ' The main window is enabled at the end of its load; its station button shows the window.
        main.Enabled = True
        main.Button1.PerformClick()
        ' With a minimum rental of 10, the short paused session is billed "P 10.00" after the
        ' transfers.
        minrentalrate = 10
        Dim one As Form1 = Paused(Station(1))
        one.ComboBox1.Text = "alice"
        one.txtpassword.Text = "pw"
        one.btnSubmit.PerformClick()
        Transfer(1, 2)
        ' 101 is also offered as a destination, next to stations 2 and 3. Moving there and back
        ' adds two more hops the customer link must survive.
        Transfer(2, 101)
        Transfer(101, 2)
        Assert.Equal("P 10.00", Station(2).lblamountbig.Text)
        Station(2).btnOut.PerformClick()
        Assert.True(WaitFor(Function() Rows("interops", "select * from Sales").Rows.Count = 1))
        ' A single Customer row for alice shows that the session was still billed to her after
        ' three transfers.
        Assert.Equal(1, Rows("interocu", "select * from Customer where CustomerName = 'alice'").Rows.Count)
    End Sub

    <Fact>
    Public Sub TransferOffersSessionsAndFreeStationsAndCancelMovesNothing()
        Dim m As MainForm = StartMain()
        ' Marking station 1 "in" is what makes it appear among the sources; stations 2 and 3, and
        ' 101, are offered as destinations.
        inflag(1) = "in"
        ' Set to 1 so the test can see Cancel reset it to 0.
        transferokflag = 1
        Dim lists As String = ""
        Using d As New Dialogs(New Action(Of Form)(Sub(f As Form)
                                   Dim t As FormTransferComputer = f
                                   lists = String.Join(",", t.cbxsource.Items.Cast(Of Object)) & "|" & String.Join(",", t.cbxdestination.Items.Cast(Of Object))
                                   t.btncancel.PerformClick()
                               End Sub))
            m.mnuTransfer.PerformClick()
            inflag(1) = ""
            Assert.Equal({"form:FormTransferComputer"}, d.Seen)
        End Using
        Assert.Equal("1|2,3,101", lists)
        Assert.Equal(0, transferokflag)
    End Sub
End Class
