Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' The station window (Form1) as MainForm opens it: a session started, counted, paused, resumed,
''' switched, billed and ended, with network control off and on, and the amount and grace rules.
''' Rates are 3600 and 7200 an hour, so every counted second is P 1 or P 2.
''' </summary>
Public Class StationTests
    Implements IDisposable

    ''' <summary>
    ''' The window under test in the current test. Start and Restart each build a new one, and
    ''' Restart disposes the old one first. Dispose releases whichever is left, so at most one
    ''' MainForm is open at a time.
    ''' </summary>
    Private main As MainForm

    ''' <summary>
    ''' Seeds the rates and network settings, starts MainForm (its login dialog answered as Owner)
    ''' and enables it as the end of loading does. Port 0 means network control off; otherwise
    ''' station 1 listens on that port. A saved session of 100 s, paused a minute ago, may wait on
    ''' one computer.
    ''' </summary>
    Private Function Start(Optional ByVal grace As Double = 0, Optional ByVal minrent As Double = 0, Optional ByVal port As Integer = 0, Optional ByVal promo As String = "10", Optional ByVal singlerate As Double = 0, Optional ByVal saved As String = "") As Form1
        FreshDatabases()
        ' The four ? marks bind in order to singlerate, minrent, grace and promo. LowRate 3600 an
        ' hour is 3600 / 3600 = P 1 a second and HighRate 7200 is P 2 a second, which is why the
        ' expected amounts equal the counted seconds or twice them.
        Rows("interopt", "update SettingsRate set LowRate = 3600, HighRate = 7200, SingleRate = ?, MinimumRental = ?, GracePeriod = ?, PromoName = ?, SalesAccounting = 24", singlerate, minrent, grace, promo)
        ' BtnInState 'Resume' leaves the saved session paused, with TimeCounts20 = 100 low-rate
        ' seconds. Billed at Out, that is 100 × P 1 = 100, the NetPCrental the Computer 101 test
        ' expects.
        If saved <> "" Then Rows("interopt", "insert into Timer (ComputerName, Tnum, TextTNUM, TransferTag, EmpName, TransactionType, RadioState, BtnInState, DateIn, DatePaused, TimeCounts20, TimeCounts25) values (?, '7', '7', 'none', 'Owner', 'PCRental', 'rbn20', 'Resume', ?, ?, 100, 0)", saved, CStr(Now.AddSeconds(-200)), CStr(Now.AddSeconds(-60)))
        If port = 0 Then
            Rows("interopt", "insert into SettingsIp values ('Network Control','off','0'), ('NCPort','na','10015')")
        Else
            Rows("interopt", "insert into SettingsIp values ('Network Control','on','0'), ('NCPort','na','10015'), ('Computer 1','127.0.0.1',?), ('Server Computer','127.0.0.1',NULL), ('Gateway','127.0.0.1',NULL), ('Broadcast Computer',NULL,'11400'), ('ClientAccessPassword','pw',NULL), ('RebootClient','na','0')", port)
        End If
        employname = "Owner"
        ' Reset before the window opens, so Connected() only turns true once a client reaches
        ' station 1 in this test.
        connectionflag(1) = 0
        ' The Dialogs scope wraps both construction and Show, so the login dialog raised while
        ' MainForm loads is answered as Owner inside it.
        Using New Dialogs(LoginAs("owner"))
            main = New MainForm
            main.Show()
        End Using
        ' PerformClick does nothing on a control that cannot be selected, and a disabled form's
        ' controls cannot be. Every click the tests make depends on this line.
        main.Enabled = True
        Return Station(1)
    End Function

    Private Function Station(ByVal n As Integer) As Form1
        ' Windows are matched by their caption "Computer n". First throws when no MDI child has
        ' that caption, so asking for a station MainForm did not create fails here.
        Return main.MdiChildren.OfType(Of Form1).First(Function(f) f.Text = "Computer " & n)
    End Function

    ''' <summary>The row's values as text (REAL columns come back as Single).</summary>
    Private Shared Function Texts(ByVal row As DataRow, ByVal ParamArray columns() As String) As String()
        ' Each value goes through CStr, so comparisons are on text, for example a Single 7.5
        ' becomes "7.5".
        Return columns.Select(Function(c) CStr(row(c))).ToArray()
    End Function

    Private Shared Function C(ByVal f As Form, ByVal name As String) As Object
        ' With searchAllChildren True, nested containers are searched too. Index 0 throws if no
        ' control has the name. Returning Object lets callers use late-bound .Text, .Checked or
        ' .PerformClick without casts.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Clicks the station button, picks a rate and presses In.</summary>
    Private Function StartSession(ByVal f As Form1, Optional ByVal rate As String = "Rbn20") As Form1
        ' Button1 is clicked whatever f is, so this helper shows and starts station 1 only.
        C(main, "Button1").PerformClick()
        ' Rbn20 is the low rate (P 1 a second) and Rbn25 the high one. The Timer row stores them
        ' as lowercase "rbn20" or "rbn25".
        C(f, rate).Checked = True
        C(f, "btnIn").PerformClick()
        Return f
    End Function

    ''' <summary>Presses the In/Pause/Resume button once it is enabled again.</summary>
    Private Shared Sub Press(ByVal f As Form1, Optional ByVal name As String = "btnIn")
        ' Fails the test if the button stays disabled for 4 s. Otherwise the click lands only once
        ' the station accepts it.
        Assert.True(WaitFor(Function() C(f, name).Enabled, 4000))
        C(f, name).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit builds a new instance for each test and disposes it afterwards, so this closes
        ' that test's window. It is skipped if Start or Restart never ran.
        If main IsNot Nothing Then main.Dispose()
    End Sub

    <Fact>
    Public Sub StationButtonShowsItsWindow()
        Dim f As Form1 = Start()
        C(main, "Button1").PerformClick()
        Assert.True(f.Visible)
        ' The station window opens at the top-left corner of the MDI client area.
        Assert.Equal(Drawing.Point.Empty, f.Location)
        Assert.Equal("Computer 1", C(f, "lblcompname").Text)
        Assert.Equal("P 3600 / Hr", C(f, "Label1").Text)
        ' Button101 has no saved session to show.
        C(main, "Button101").PerformClick()
        ' Station 101 may exist among the MDI children, but it must not be visible when nothing
        ' was saved for it.
        Assert.DoesNotContain(main.MdiChildren, Function(w) w.Text = "Computer 101" And w.Visible)
    End Sub

    <Fact>
    Public Sub InWithoutRateIsRefused()
        Dim f As Form1 = Start()
        C(main, "Button1").PerformClick()
        ' No answers are given here, so Dialogs only records the message texts, and Seen must hold
        ' exactly the one refusal.
        Using d As New Dialogs()
            C(f, "btnIn").PerformClick()
            Assert.Equal({"Please choose a Rate first."}, d.Seen)
        End Using
        Assert.Equal("In", C(f, "btnIn").Text)
        ' No Timer row is written, so the refusal comes before anything is saved.
        Assert.Equal(0, Rows("interopt", "select * from Timer").Rows.Count)
    End Sub

    <Fact>
    Public Sub InCountsTimeAndAmount()
        Dim f As Form1 = StartSession(Start())
        Dim row As DataRow = Rows("interopt", "select * from Timer").Rows(0)
        Assert.Equal({"Computer 1", "rbn20", "Pause", "Owner", "PCRental"}, {row("ComputerName"), row("RadioState"), row("BtnInState"), row("EmpName"), row("TransactionType")})
        ' Two seconds at P 1 each gives P 2.00 once the clock reads 00:00:02.
        Assert.True(WaitFor(Function() C(f, "lbltimeall").Text = "00:00:02", 3000))
        Assert.Equal("P 2.00", C(f, "lblamountbig").Text)
        Assert.Equal("Pause", C(f, "btnIn").Text)
    End Sub

    <Fact>
    Public Sub PauseStopsTheCountAndResumeGoesOn()
        Dim f As Form1 = StartSession(Start())
        Assert.True(WaitFor(Function() C(f, "lbltimeall").Text = "00:00:01", 3000))
        Press(f)
        Assert.Equal("Resume", C(f, "btnIn").Text)
        Assert.Equal("Resume", Rows("interopt", "select BtnInState from Timer").Rows(0)(0))
        Dim paused As String = C(f, "lbltimeall").Text
        ' Waiting on Label24 lets at least one timer interval pass. The unchanged clock then shows
        ' that the pause really stopped the count.
        Assert.True(WaitFor(Function() C(f, "Label24").Text <> "", 2000))
        Assert.Equal(paused, C(f, "lbltimeall").Text)
        Press(f)
        Assert.Equal("Pause", C(f, "btnIn").Text)
        ' After Resume the clock moves on from the paused value rather than restarting.
        Assert.True(WaitFor(Function() C(f, "lbltimeall").Text <> paused, 2000))
    End Sub

    <Fact>
    Public Sub RateSwitchedWhilePausedCountsTheOtherRate()
        Dim f As Form1 = StartSession(Start())
        Assert.True(WaitFor(Function() C(f, "lbltimeall").Text = "00:00:01", 3000))
        Assert.True(f.mnuchangerate.Enabled)
        Press(f)
        ' Change Rate is offered only while the session runs; paused, the radios switch it.
        Assert.False(f.mnuchangerate.Enabled)
        ' Checking Rbn25 while paused moves the following seconds to the high rate. Resume then
        ' saves "rbn25" to the Timer row.
        C(f, "Rbn25").Checked = True
        Press(f)
        Assert.Equal("rbn25", Rows("interopt", "select RadioState from Timer").Rows(0)(0))
        ' Label5 keeps the one low-rate second and Label6 counts the high-rate one, so the amount
        ' is 1 × P 1 + 1 × P 2 = P 3.00.
        Assert.True(WaitFor(Function() C(f, "Label6").Text = "00:00:01", 3000))
        Assert.Equal("00:00:01", C(f, "Label5").Text)
        Assert.Equal("P 3.00", C(f, "lblamountbig").Text)
    End Sub

    <Fact>
    Public Sub MiscSaleIsStoredOnTheSession()
        Dim f As Form1 = StartSession(Start())
        Rows("interopt", "insert into Items values ('Soda', 15), ('Chips', 7.5)")
        ' Line 5 as the client's own sales leave it.
        Rows("interopt", "update Timer set Quantity5 = 1, Particulars5 = 'no details from client computer', ItemPrice5 = 10, ItemTotal5 = 10")
        Dim shown As String = Nothing
        Using New Dialogs(New Action(Of Form)(Sub(m)
                                                  shown = C(m, "cbxitem5").Text & " " & C(m, "lbltotal5").Text
                                                  C(m, "txtqty1").Text = "2"
                                                  C(m, "cbxitem1").SelectedIndex = 1
                                                  C(m, "cbxitem2").SelectedIndex = 0
                                                  C(m, "txtqty2").Text = "1"
                                                  C(m, "btnsave").PerformClick()
                                              End Sub))
            C(f, "btnMiscSales").PerformClick()
        End Using
        Assert.Equal("no details from client computer 10", shown)
        Dim row As DataRow = Rows("interopt", "select * from Timer").Rows(0)
        Assert.Equal({"2", "Soda", "15", "30", "1", "Chips", "7.5", "7.5", "0", "", "0", "0", "47.5"},
                     Texts(row, "Quantity", "Particulars", "ItemPrice", "ItemTotal", "Quantity2", "Particulars2", "ItemPrice2", "ItemTotal2", "Quantity3", "Particulars3", "ItemPrice3", "ItemTotal3", "OtherItemsTemp"))
        Assert.True(WaitFor(Function() C(f, "lblMiscSalesAmount").Text = "P 47.50", 3000))
    End Sub

    <Fact>
    Public Sub OutBillsTheSessionAndLeavesTheStationIdle()
        Dim f As Form1 = StartSession(Start())
        ' Pausing before Out fixes the count, so the billed time equals what was read from the
        ' clock.
        Assert.True(WaitFor(Function() C(f, "lbltimeall").Text = "00:00:02", 3000))
        Press(f)
        Dim counted As String = C(f, "lbltimeall").Text
        Press(f, "btnOut")
        Assert.True(WaitFor(Function() Rows("interops", "select * from Sales").Rows.Count = 1, 3000))
        Dim sale As DataRow = Rows("interops", "select * from Sales").Rows(0)
        ' At P 1 a second the amount in pesos is the seconds, for example "00:00:02" gives 2, and
        ' the Double becomes the text "2".
        Dim amount As String = TimeSpan.Parse(counted).TotalSeconds
        ' Net equals gross because there is no promo discount and no items. This is the first
        ' sale, so EntryNumber is 1.
        Assert.Equal({"PCRental", "Computer 1", "Owner", "1", counted, Today.ToShortDateString(), amount, amount, "0", "0", "1"},
                     Texts(sale, "TransactionType", "ComputerName", "EmpName", "TextTNUM", "HoursRental", "salesdate", "NetPCrental", "GrossPCrental", "PromoDiscount", "ItemsTotal", "EntryNumber"))
        Assert.Equal(0, Rows("interopt", "select * from Timer").Rows.Count)
        ' Out also leaves a log-out entry in EmpLogin, besides removing the Timer row.
        Assert.Equal(1, Rows("interopt", "select * from EmpLogin where EmpName like '%log out%'").Rows.Count)
        Assert.False(f.Visible)
        ' The station is reset for the next customer: the button reads In again, no rate is
        ' checked, Out is disabled and the transaction label is empty.
        Assert.Equal({"In", "False", "False", ""}, {C(f, "btnIn").Text, C(f, "Rbn20").Checked.ToString, C(f, "btnOut").Enabled.ToString, C(f, "lbltransaction").Text})
    End Sub

    <Fact>
    Public Sub CustomerSessionWritesItsCustomerRow()
        ' No promo, as the rate form saves a promo of 0.
        FreshDatabases()
        setuprateflag = 1
        setupnetworkflag = 1
        Dim r As New FormSettingsRate()
        r.Show()
        r.txtpromo.Text = "0"
        r.btnsave.PerformClick()
        setuprateflag = 0
        setupnetworkflag = 0
        ' The argument is evaluated before Start runs, so the PromoName the rate form saved is
        ' read before Start refreshes the databases, and Start then writes it back.
        Dim f As Form1 = StartSession(Start(promo:=CStr(Rows("interopt", "select PromoName from SettingsRate").Rows(0)(0))))
        Rows("interocu", "insert into Passname (CustomerName, CustomerPassword) values ('Ann', 'pw')")
        C(f, "ComboBox1").Text = "Ann"
        C(f, "txtpassword").Text = "pw"
        C(f, "btnSubmit").PerformClick()
        ' btnSubmit's Tag becoming "tagged" is how the test sees that the name and password were
        ' accepted.
        Assert.Equal("tagged", C(f, "btnSubmit").Tag)
        Assert.True(WaitFor(Function() C(f, "lbltimeall").Text = "00:00:02", 3000))
        Press(f)
        Dim seconds As Single = TimeSpan.Parse(C(f, "lbltimeall").Text).TotalSeconds
        Press(f, "btnOut")
        Assert.True(WaitFor(Function() Rows("interops", "select * from Sales").Rows.Count = 1, 3000))
        Assert.Equal("Ann", Rows("interops", "select CustomerName from Sales").Rows(0)(0))
        Dim row As DataRow = Rows("interocu", "select * from Customer").Rows(0)
        ' Hours are the seconds over 3600, kept as Single, for example 2 s gives CSng(2 / 3600).
        ' All of them are low-rate hours, so the high count is 0, and net and gross are the
        ' seconds in pesos.
        Assert.Equal({"Ann", CStr(CSng(seconds / 3600)), "0", CStr(CSng(seconds / 3600)), CStr(seconds), CStr(seconds)},
                     Texts(row, "CustomerName", "HoursAccumLowSingleRate", "HoursAccumHighRate", "HoursAccumAllRate", "NetPCrental", "GrossPCrental"))
    End Sub

    <Fact>
    Public Sub PreviousLogInGridTakesAndLosesFocusInEveryState()
        Dim f As Form1 = StartSession(Start())
        Dim grid As DataGrid = C(f, "DataGrid1")
        Rows("interocu", "insert into Passname (CustomerName, CustomerPassword) values ('Ann', 'pw'), ('Bob', 'pw')")
        ' Bob already has one Customer row, so his grid shows one earlier session and Ann's shows
        ' none.
        Rows("interocu", "insert into Customer values ('Bob','1/3/2024 9:00:00 AM',3,0,3,60,60,null)")
        ' Focus goes into the grid, and out at the next state: fresh, a customer with no sessions,
        ' back to unregistered, a customer with a session (shown, and still focused at Out), then
        ' emptied by Out.
        For Each name As String In {"", "Ann", "unregistered", "Bob", "out"}
            ' The last step pauses and ends the session, waits for the reset, then shows the
            ' window again through Button1.
            If name = "out" Then
                Press(f)
                Press(f, "btnOut")
                Assert.True(WaitFor(Function() C(f, "btnIn").Text = "In", 4000))
                C(main, "Button1").PerformClick()
            ElseIf name <> "" Then
                C(f, "ComboBox1").Text = name
                C(f, "txtpassword").Text = "pw"
                C(f, "btnSubmit").PerformClick()
            End If
            ' Focus moves to ComboBox1 first, so grid.Select is a real change of focus into the
            ' grid in each state.
            C(f, "ComboBox1").Select()
            If name = "Bob" Then Assert.Equal(1, grid.VisibleRowCount)
            grid.Select()
            Assert.True(grid.ContainsFocus)
        Next
        C(f, "ComboBox1").Select()
        ' Bob's session was billed under his name when Out ran.
        Assert.Equal(1, Rows("interops", "select * from Sales where CustomerName = 'Bob'").Rows.Count)
    End Sub

    <Fact>
    Public Sub MinimumRentalIsTheLeastCharged()
        Dim f As Form1 = StartSession(Start(minrent:=50))
        Assert.True(WaitFor(Function() C(f, "lbltimeall").Text = "00:00:01", 3000))
        ' After 1 s the counted charge is only P 1, but the P 50 minimum is what is shown.
        Assert.Equal("P 50.00", C(f, "lblamountbig").Text)
        Press(f)
        Press(f, "btnOut")
        Assert.True(WaitFor(Function() Rows("interops", "select * from Sales").Rows.Count = 1, 3000))
        ' The sale carries the minimum too, not the one second's worth.
        Assert.Equal("50", CStr(Rows("interops", "select NetPCrental from Sales").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub GracePeriodChargesNothingUntilItEndsThenTheWholeTime()
        ' A grace period of 0.05 minutes is 3 seconds.
        Dim f As Form1 = StartSession(Start(grace:=0.05))
        Assert.True(WaitFor(Function() C(f, "lbltimeall").Text = "00:00:01", 3000))
        Assert.Equal("Grace Period", C(f, "lblamountbig").Text)
        Assert.Equal("Grace Period", C(f, "lblamountbig").Tag)
        ' Pause is ignored during the grace period.
        f.Btnin_Click(Nothing, EventArgs.Empty)
        Assert.Equal("Pause", C(f, "btnIn").Text)
        Assert.True(WaitFor(Function() C(f, "lbltimeall").Text = "00:00:03", 3000))
        ' When the 3 s grace ends, all three seconds are charged, 3 × P 1 = P 3.00, not only the
        ' time after it.
        Assert.Equal("P 3.00", C(f, "lblamountbig").Text)
    End Sub

    <Fact>
    Public Sub OutDuringGracePeriodIsAGracePeriodSale()
        ' A one-minute grace outlasts the test, so Out falls inside it.
        Dim f As Form1 = StartSession(Start(grace:=1))
        Press(f, "btnOut")
        Assert.True(WaitFor(Function() Rows("interops", "select * from Sales").Rows.Count = 1, 3000))
        Dim sale As DataRow = Rows("interops", "select * from Sales").Rows(0)
        ' Out inside the grace period is recorded with its own transaction type, no charge and
        ' zero hours.
        Assert.Equal({"GracePeriod", "0", "0", "00:00:00"}, Texts(sale, "TransactionType", "NetPCrental", "GrossPCrental", "HoursRental"))
        Assert.Equal("In", C(f, "btnIn").Text)
    End Sub

    <Fact>
    Public Sub SavedSessionsCarryOnAfterARestart()
        FreshDatabases()
        ' Computer 1 was running: 100 s counted when saved 60 s ago, 20 s of it a power cut.
        ' Computer 2 was paused at 100 s.
        Rows("interopt", "insert into Timer (ComputerName, Tnum, TextTNUM, TransferTag, EmpName, TransactionType, RadioState, BtnInState, DateIn, DatePaused, TimeCounts20, TimeCounts25, BrownoutTime) values ('Computer 1', '7', '7', 'none', 'Owner', 'PCRental', 'rbn20', 'Pause', ?, ?, 100, 0, 20), ('Computer 2', '8', '8', 'none', 'Owner', 'PCRental', 'rbn20', 'Resume', ?, ?, 100, 0, 0)",
             CStr(Now.AddSeconds(-200)), CStr(Now.AddSeconds(-60)), CStr(Now.AddSeconds(-200)), CStr(Now.AddSeconds(-60)))
        Restart("10")
        Dim running As Form1 = Station(1)
        ' Time passed since DatePaused, less BrownoutTime, is added to the saved count: 100 + (60
        ' − 20) = 140 s, or 141 if a tick came first.
        Assert.Contains(C(running, "lbltimeall").Text, {"00:02:20", "00:02:21"})
        Assert.Equal("Pause", C(running, "btnIn").Text)
        Assert.True(WaitFor(Function() C(running, "lbltimeall").Text = "00:02:22", 3000))
        Dim paused As Form1 = Station(2)
        ' The paused station is restored without adding any time: 100 s is 00:01:40 and P 100.00,
        ' and Out is ready.
        Assert.Equal({"Resume", "00:01:40", "P 100.00", "True"}, {C(paused, "btnIn").Text, C(paused, "lbltimeall").Text, C(paused, "lblamountbig").Text, C(paused, "btnOut").Enabled.ToString})
    End Sub

    ''' <summary>The program started again on the saved sessions, network control off, with
    ''' this promo.</summary>
    Private Sub Restart(ByVal promo As String)
        If main IsNot Nothing Then main.Dispose()
        ' FreshDatabases is not called, so the Timer rows the test seeded survive the restart.
        Rows("interopt", "update SettingsRate set LowRate = 3600, HighRate = 7200, PromoName = ?, SalesAccounting = 24", promo)
        ' Network control is switched off on each restart, replacing whatever Start had saved.
        Rows("interopt", "delete from SettingsIp")
        Rows("interopt", "insert into SettingsIp values ('Network Control','off','0'), ('NCPort','na','10038')")
        Using New Dialogs(LoginAs("owner"))
            main = New MainForm
            main.Show()
        End Using
        main.Enabled = True
    End Sub

    <Fact>
    Public Sub PowerCutCreditCountsOnceWhateverRestartsAndUpdatesFollow()
        FreshDatabases()
        ' Running at 100 s when saved 200 s ago, 100 s of it a power cut: 200 s counted at the restore.
        Rows("interopt", "insert into Timer (ComputerName, Tnum, TextTNUM, TransferTag, EmpName, TransactionType, RadioState, BtnInState, DateIn, DatePaused, TimeCounts20, TimeCounts25, BrownoutTime) values ('Computer 1', '7', '7', 'none', 'Owner', 'PCRental', 'rbn20', 'Pause', ?, ?, 100, 0, 100)",
             CStr(Now.AddSeconds(-300)), CStr(Now.AddSeconds(-200)))
        Restart("10")
        ' The function reads Station(1) afresh each time because every Restart builds new windows.
        Dim seconds As Func(Of Double) = Function() TimeSpan.Parse(C(Station(1), "lbltimeall").Text).TotalSeconds
        ' 100 s plus 200 s since the save, less the 100 s power cut, is 200 s, with two seconds of
        ' slack.
        Assert.InRange(seconds(), 200, 202)
        Restart("10")
        ' A second restart must stay near 200 s. Taking off the 100 s credit again would bring the
        ' count back near 100.
        Assert.InRange(seconds(), 200, 204)
        ' Pause and resume write DatePaused anew with the counts.
        C(main, "Button1").PerformClick()
        Press(Station(1))
        ' WaitFor with its default timeout waits until the pause has reached the Timer row.
        Assert.True(WaitFor(Function() CStr(Rows("interopt", "select BtnInState from Timer").Rows(0)(0)) = "Resume"))
        Press(Station(1))
        Assert.True(WaitFor(Function() CStr(Rows("interopt", "select BtnInState from Timer").Rows(0)(0)) = "Pause"))
        Dim resumed As Double = seconds()
        Restart("10")
        ' After a pause and resume have rewritten the saved counts, a restart lands within 3 s of
        ' the value read just before it.
        Assert.InRange(seconds(), resumed, resumed + 3)
    End Sub

    <Fact>
    Public Sub RestoredCustomersSessionIsBilledWithThePromoAndWritesItsCustomerRow()
        FreshDatabases()
        ' Promo 1: every second hour is free. Ann had 1 hour; this paused session has 4000 s more,
        ' of which the first 3600 s are free.
        Rows("interocu", "insert into Passname (CustomerName, CustomerPassword) values ('Ann', 'pw')")
        ' Ann starts with one hour and P 3600 on record.
        Rows("interocu", "insert into Customer (CustomerName, HoursAccumLowSingleRate, HoursAccumHighRate, HoursAccumAllRate, NetPCrental, GrossPCrental) values ('Ann', 1, 0, 1, 3600, 3600)")
        Rows("interopt", "insert into Timer (ComputerName, Tnum, TextTNUM, TransferTag, EmpName, TransactionType, RadioState, BtnInState, DateIn, DatePaused, TimeCounts20, TimeCounts25, CustomerName) values ('Computer 1', '7', '7', 'none', 'Owner', 'PCRental', 'rbn20', 'Resume', ?, ?, 4000, 0, 'Ann')",
             CStr(Now.AddSeconds(-5000)), CStr(Now.AddSeconds(-60)))
        Restart("1")
        Dim f As Form1 = Station(1)
        ' With promo 1, the hour from 3600 s to 7200 s of Ann's total is free. This session's
        ' first 3600 s fall in that hour, which gives P 3,600.00.
        Assert.True(WaitFor(Function() C(f, "lblPromoDiscountAmount").Text = "P 3,600.00", 4000))
        C(main, "Button1").PerformClick()
        Press(f, "btnOut")
        Assert.True(WaitFor(Function() Rows("interops", "select * from Sales").Rows.Count = 1, 3000))
        ' Gross is the 4000 s at P 1, and net is 4000 − 3600 = 400.
        Assert.Equal({"400", "4000"}, Texts(Rows("interops", "select * from Sales").Rows(0), "NetPCrental", "GrossPCrental"))
        ' The customer row closed by Out carries the discounted 400.
        Assert.Equal({"Ann", "400"}, Texts(Rows("interocu", "select * from Customer where DateOut is not null").Rows(0), "CustomerName", "NetPCrental"))
    End Sub

    ''' <summary>
    ''' The client program on station 1 as the station expects it: a dual-rate (or single-rate)
    ''' client with the server's rates that logs every message and answers the resume check when
    ''' told to.
    ''' </summary>
    Private Class TinyClient
        Implements IDisposable
        ''' <summary>
        ''' The listener thread adds to Got while the test thread reads it through Has, so both lock
        ''' on the list.
        ''' </summary>
        Public ReadOnly Got As New List(Of String)
        Private ReadOnly tcp As New TcpClient
        Private writer As BinaryWriter

        Public Sub New(ByVal port As Integer, ByVal answersResume As Boolean, Optional ByVal status As String = "dual")
            ' The connection is retried for up to 5 s until the station listens, and each refused
            ' attempt is ignored. If none succeeds, GetStream below throws.
            WaitFor(Function()
                        Try
                            tcp.Connect("127.0.0.1", port)
                        Catch ex As SocketException
                        End Try
                        Return tcp.Connected
                    End Function, 5000)
            ' BinaryWriter and BinaryReader frame each string with its length, so every
            ' Write(string) matches exactly one ReadString.
            writer = New BinaryWriter(tcp.GetStream)
            Dim reader As New BinaryReader(tcp.GetStream)
            Dim listen As New Threading.Thread(Sub()
                                                   Try
                                                       Do
                                                           ' ReadString blocks until a whole message arrives.
                                                           ' The loop ends when the stream fails with an
                                                           ' IOException, and EndOfStreamException is one of
                                                           ' those.
                                                           Dim message As String = reader.ReadString()
                                                           SyncLock Got
                                                               Got.Add(message)
                                                           End SyncLock
                                                           If message = "requesttotaltime" Then Send("onconnecttotaltime0")
                                                           If message = "requesttnumserver" Then Send("tnumserverfromclient0")
                                                           ' Without answersResume the resume check goes
                                                           ' unanswered, which the last test relies on.
                                                           If message = "checkresumeconnection" And answersResume Then Send("oktoresume")
                                                       Loop
                                                   Catch ex As IOException
                                                   End Try
                                               End Sub)
            ' As a background thread, the blocked reader does not keep the test process alive.
            listen.IsBackground = True
            listen.Start()
            ' The greeting gives the client's status and rates: low 3600 and high 7200, matching
            ' the seeded server rates, single 30, and no minimum or grace. It ends with checkrate.
            Send("clientstatusrunning" & status, "clientlow3600", "clienthigh7200", "clientsingle30", "clientminrent0", "clientgrace0", "checkrate")
        End Sub

        Public Sub Send(ByVal ParamArray messages() As String)
            ' The lock on writer keeps replies from the listener thread and sends from the test
            ' thread from interleaving their bytes.
            SyncLock writer
                For Each m As String In messages
                    writer.Write(m)
                Next
            End SyncLock
        End Sub

        Public Function Has(ByVal message As String) As Boolean
            SyncLock Got
                Return Got.Contains(message)
            End SyncLock
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            tcp.Close()
        End Sub
    End Class

    Private Shared Function Connected() As Boolean
        ' This is 0 after Start and becomes 1 once station 1's client has connected.
        Return connectionflag(1) = 1
    End Function

    <Fact>
    Public Sub SessionThroughTheClientProgram()
        Dim f As Form1 = Start(port:=11401)
        Using client As New TinyClient(11401, True)
            Assert.True(WaitFor(AddressOf Connected, 5000))
            ' The fourth context-menu item sends "serverdonotrun" to a connected client.
            f.ContextMenu.MenuItems(3).PerformClick()
            Assert.True(WaitFor(Function() client.Has("serverdonotrun"), 2000))
            StartSession(f)
            Assert.True(WaitFor(Function() client.Has("inratelow1"), 2000))
            f.Btnin_Click(Nothing, EventArgs.Empty)
            Assert.True(WaitFor(Function() client.Has("pauselenient1"), 2000))
            ' This call resumes, which sends the resume check that the client answers with
            ' "oktoresume".
            f.Btnin_Click(Nothing, EventArgs.Empty)
            ' Or evaluates both sides, so the wait still runs, but it returns at once if the
            ' message has already arrived.
            Assert.True(client.Has("checkresumeconnection") Or WaitFor(Function() client.Has("checkresumeconnection"), 2000))
            Assert.True(WaitFor(Function() C(f, "btnIn").Text = "Pause", 2000))
            Assert.True(WaitFor(Function() C(f, "lbltimeall").Text = "00:00:01", 3000))
            ' This pause fixes the count at 1 s before Out, so the sale is 1 × P 1 = 1.
            f.Btnin_Click(Nothing, EventArgs.Empty)
            Press(f, "btnOut")
            Assert.True(WaitFor(Function() client.Has("out2"), 3000))
            Assert.True(client.Has("tnumserver0"))
            Assert.Equal("1", CStr(Rows("interops", "select NetPCrental from Sales").Rows(0)(0)))
            ' The client answered, so no "not connected" entry is logged.
            Assert.Equal(0, Rows("interopt", "select * from EmpLogin where EmpName like '%not connected%'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub HighInWithASingleRateSetTellsTheClientTheHighRate()
        Dim f As Form1 = Start(port:=11403, singlerate:=30)
        Using client As New TinyClient(11403, True, "single")
            Assert.True(WaitFor(AddressOf Connected, 5000))
            ' The station keeps only low and high counts: told single, the client would hand
            ' this session's seconds back as low ones.
            StartSession(f, "Rbn25")
            Assert.True(WaitFor(Function() client.Has("inratehigh1"), 2000))
        End Using
    End Sub

    <Fact>
    Public Sub OutOn101BillsItsSessionWithNetworkControlOnAndTheProgramGoesOn()
        Start(port:=11404, saved:="Computer 101")
        C(main, "Button101").PerformClick()
        Dim f As Form1 = Station(101)
        Using d As New Dialogs()
            ' 101 has no client: each context-menu item says so.
            For Each item As MenuItem In f.ContextMenu.MenuItems
                item.PerformClick()
            Next
            ' The menu has four items, and each shows the same message because 101 has no client.
            Assert.Equal(Enumerable.Repeat("Computer 101 is not connected.", 4), d.Seen)
            Press(f, "btnOut")
            Assert.True(WaitFor(Function() Not f.Visible And C(f, "btnIn").Text = "In", 3000))
        End Using
        ' The saved 100 low-rate seconds bill as 100 × P 1.
        Assert.Equal({"Computer 101", "100"}, Texts(Rows("interops", "select * from Sales").Rows(0), "ComputerName", "NetPCrental"))
        Assert.Equal(0, Rows("interopt", "select * from Timer").Rows.Count)
        ' Station 1 still opens after 101's Out, with network control on.
        C(main, "Button1").PerformClick()
        Assert.True(Station(1).Visible)
    End Sub

    <Fact>
    Public Sub ResumeWithoutTheClientsReplyGoesOnAsNotConnected()
        Dim f As Form1 = Start(port:=11402)
        Using client As New TinyClient(11402, False)
            Assert.True(WaitFor(AddressOf Connected, 5000))
            StartSession(f)
            f.Btnin_Click(Nothing, EventArgs.Empty)
            f.Btnin_Click(Nothing, EventArgs.Empty)
            Assert.True(WaitFor(Function() client.Has("checkresumeconnection"), 2000))
            ' The unanswered check holds the button at Resume for a while.
            Assert.Equal("Resume", C(f, "btnIn").Text)
            ' It then goes on as running within 5 s, and a "resume not connected to client" entry
            ' is logged in EmpLogin.
            Assert.True(WaitFor(Function() C(f, "btnIn").Text = "Pause", 5000))
            Assert.Equal(1, Rows("interopt", "select * from EmpLogin where EmpName like '%resume not connected to client%'").Rows.Count)
        End Using
    End Sub
End Class
