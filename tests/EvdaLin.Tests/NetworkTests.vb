Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' A networked session: each station window (Form1) listens on 127.0.0.1 at its port and a small
''' client in the test speaks the client PC's side of the protocol; the main window (shown without
''' its load, the tests set the globals the load would set) receives the clients' datagrams and
''' marks the stations that are not connected.
''' </summary>
Public Class NetworkTests
    Implements IDisposable

    ''' <summary>
    ''' Reaches public and private, instance and shared members, so Member can read a form's private
    ''' fields and Press can call Button's protected OnClick.
    ''' </summary>
    Private Const Any As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
    ''' <summary>
    ''' A new main window for each test. Station writes each station into its frm array, and Dispose
    ''' disposes the window.
    ''' </summary>
    Private ReadOnly main As New MainWithoutLoad
    ''' <summary>
    ''' Every Form1 that Station made, in creation order, so stations(0) is the first station a test
    ''' made whatever its number. For example, station 2 is stations(0) when it is the only one.
    ''' </summary>
    Private ReadOnly stations As New List(Of Form1)
    ''' <summary>
    ''' Every client that Connect opened. Dispose closes them all before waiting for the stations to
    ''' be marked not connected.
    ''' </summary>
    Private ReadOnly clients As New List(Of Client)

    ''' <summary>
    ''' Overriding OnLoad without calling the base also keeps the Load event from being raised, so
    ''' the globals set in the constructor stand in for whatever the load would have set.
    ''' </summary>
    Private Class MainWithoutLoad
        Inherits MainForm
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        End Sub
    End Class

    ''' <summary>The client PC's end of a station's connection; what it reads goes to Got.</summary>
    Private Class Client
        ''' <summary>
        ''' Filled by the reader thread and read by Has on the test thread, so both lock the list
        ''' itself.
        ''' </summary>
        Public ReadOnly Got As New List(Of String)
        Private ReadOnly tcp As New TcpClient
        Private ReadOnly writer As BinaryWriter

        Public Sub New(ByVal port As Integer)
            tcp.Connect("127.0.0.1", port)
            ' The writer and the reader share the one stream. BinaryWriter.Write(String) sends
            ' each message with a length prefix, and ReadString reads exactly one such message, so
            ' messages never merge or split however TCP delivers them.
            writer = New BinaryWriter(tcp.GetStream())
            Dim reader As New BinaryReader(tcp.GetStream())
            ' Reads until ReadString throws: end of stream when the station closes, or a failed
            ' read after Close. The empty Catch then ends the thread quietly.
            Dim t As New Threading.Thread(Sub()
                                              Try
                                                  Do
                                                      Dim message As String = reader.ReadString()
                                                      SyncLock Got
                                                          Got.Add(message)
                                                      End SyncLock
                                                  Loop
                                              Catch ex As Exception
                                              End Try
                                          End Sub)
            ' A background thread that is still blocked on a read cannot keep the test process
            ' alive.
            t.IsBackground = True
            t.Start()
        End Sub

        ''' <summary>
        ''' Writes the messages in the order given. Greeted relies on this, because checkrate must
        ''' arrive after the rate messages it checks.
        ''' </summary>
        Public Sub Send(ByVal ParamArray messages() As String)
            For Each m As String In messages
                writer.Write(m)
            Next
        End Sub

        ''' <summary>
        ''' Compares whole messages, so Has("out2") is true only if some message was exactly "out2",
        ''' not one that merely starts with it.
        ''' </summary>
        Public Function Has(ByVal message As String) As Boolean
            SyncLock Got
                Return Got.Contains(message)
            End SyncLock
        End Function

        ''' <summary>
        ''' Closing the socket ends the station's stream, which the station sees as the client
        ''' quitting. It also fails this client's pending read, so its reader thread stops.
        ''' </summary>
        Public Sub Close()
            tcp.Close()
        End Sub
    End Class

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with fresh databases and
    ''' these globals.
    ''' </summary>
    Public Sub New()
        FreshDatabases()
        networkcontrol = "on"
        serverIp = "127.0.0.1"
        ' The port the first test sends its UDP datagrams to.
        broadcastPort = 14100
        clientaccesspassword = "pw"
        ' The rates 20 and 25 match the clientlow20 and clienthigh25 that Greeted sends, so the
        ' station's rate check passes.
        ratelow = 20.0
        ratehigh = 25.0
        ratesingle = 0.0
        minrentalrate = 0.0
        mGracePeriod = 0.0
        pausestrict = 0
        intsalesaccounting = 24
        inttnummax = 0L
        employname = "Owner"
        nc = 3
        ' 102 slots, 0 to 101, indexed by station number. Only stations 1 to 3 are used.
        connectionflag = New Integer(101) {}
        inflag = New String(101) {}
        outflag = New String(101) {}
        oktotransfersourceflag = 0
        Dim ips(100) As String
        ips(1) = "127.0.0.11" : ips(2) = "127.0.0.12" : ips(3) = "127.0.0.13"
        clientip = ips
        ' The listeners must reach the station windows through Invoke.
        Control.CheckForIllegalCrossThreadCalls = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each c As Client In clients
            c.Close()
        Next
        ' The listeners mark their stations not connected now, not in the next test's globals.
        WaitFor(Function() connectionflag(1) = 0 And connectionflag(2) = 0, 2000)
        For Each f As Form1 In stations
            f.Dispose()
        Next
        main.Dispose()
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    ''' <summary>A field or a WithEvents control (a property) of a form.</summary>
    Private Shared Function Member(ByVal o As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = o.GetType.GetProperty(name, Any)
        If p IsNot Nothing Then Return p.GetValue(o)
        Dim t As Type = o.GetType
        ' Walks up the base types because GetField does not return a base class's private fields.
        ' The name must exist somewhere in the chain.
        Do While t.GetField(name, Any) Is Nothing
            t = t.BaseType
        Loop
        Return t.GetField(name, Any).GetValue(o)
    End Function

    ''' <summary>Raises the Click of a button, as a press does once its delay timer has enabled it.</summary>
    Private Shared Sub Press(ByVal form As Form, ByVal name As String)
        ' OnClick raises Click even on a disabled button, whereas PerformClick does nothing unless
        ' the button can be selected.
        GetType(Button).GetMethod("OnClick", Any).Invoke(Ctl(form, name), {EventArgs.Empty})
    End Sub

    Private Shared Function Ctl(ByVal form As Form, ByVal name As String) As Control
        Return CType(Member(form, name), Control)
    End Function

    ''' <summary>Station n of the main window listening on port, loaded as the main window's load
    ''' loads it (shown, then hidden).</summary>
    Private Function Station(ByVal n As Integer, ByVal port As Integer) As Form1
        Dim f As New Form1
        f.Text = "Computer " & n
        f.sendeeIp = "127.0.0.1" & n
        f.sendeePort = port
        ' Registers the station where the main window looks it up by number, which transfer needs.
        CType(Member(main, "frm"), Form1())(n) = f
        stations.Add(f)
        ' Showing creates the window handle that the listeners' Invoke calls need, and runs the
        ' form's load. The form is then hidden, as the main window's load leaves it.
        f.Show()
        f.Hide()
        Return f
    End Function

    Private Function Connect(ByVal port As Integer) As Client
        Dim c As Client = Nothing
        ' Retries only on SocketException, which is what a port with no listener yet gives. The
        ' lambda keeps the first client that connected in c.
        Assert.True(WaitFor(Function()
                                Try
                                    c = New Client(port)
                                    Return True
                                Catch ex As SocketException
                                    Return False
                                End Try
                            End Function))
        clients.Add(c)
        Return c
    End Function

    ''' <summary>A client with the server's rates connected to a new station n: the exchange of
    ''' Form1.Listener.vb from checkrate to tnumserverfromclient, which marks the station connected.</summary>
    Private Function Connected(ByVal n As Integer, ByVal port As Integer) As Client
        Station(n, port)
        Dim c As Client = Greeted(port)
        ' Waits until the station has marked itself connected after the last message of the
        ' exchange.
        Assert.True(WaitFor(Function() connectionflag(n) = 1))
        Return c
    End Function

    ''' <summary>A client connected to the station at port, with no session of its own or with
    ''' session tnum of that many seconds.</summary>
    Private Function Greeted(ByVal port As Integer, Optional ByVal seconds As Integer = 0, Optional ByVal tnum As Integer = 0) As Client
        Dim c As Client = Connect(port)
        ' The client's rates equal the server's. With different rates the station does not go on
        ' to ask for the total time, as the settings test shows.
        c.Send("clientstatusrunningdual", "clientlow20", "clienthigh25", "clientsingle0", "clientminrent0", "clientgrace0", "checkrate")
        Assert.True(WaitFor(Function() c.Has("requesttotaltime")))
        ' The client's own session length in seconds. For example, 130 is billed later as
        ' "00:02:10".
        c.Send("onconnecttotaltime" & seconds)
        Assert.True(WaitFor(Function() c.Has("requesttnumserver")))
        ' The client's session number, or 0 for none.
        c.Send("tnumserverfromclient" & tnum)
        Return c
    End Function

    ''' <summary>In at the low rate on station f; the client gets the session number.</summary>
    Private Sub StartSession(ByVal f As Form1, ByVal c As Client)
        CType(Ctl(f, "Rbn20"), RadioButton).Checked = True
        Press(f, "btnIn")
        ' The session number is appended to the message. Fresh databases give number 1, which the
        ' TextTNUM check in the next test confirms.
        Assert.True(WaitFor(Function() c.Has("inratelow1")))
        Assert.Equal("Pause", Ctl(f, "btnIn").Text)
    End Sub

    <Fact>
    Public Sub ClientsStartDatagramsAreEachAnnouncedOnceAndTheirMarksHidden()
        main.Show()
        Ctl(main, "lblNet1").Visible = True
        Ctl(main, "lblNet2").Visible = True
        Using d As New Dialogs()
            main.StartUDPReceiver()
            Using udp As New UdpClient
                ' Each datagram is the client's address, then "Start", then clientaccesspassword
                ' "pw".
                For Each datagram As String In {"127.0.0.11Startpw", "127.0.0.12Startpw"}
                    ' The character count works as the byte count because ASCII encodes one byte
                    ' per character.
                    udp.Send(Text.Encoding.ASCII.GetBytes(datagram), datagram.Length, "127.0.0.1", 14100)
                Next
            End Using
            Assert.True(WaitFor(Function() d.Seen.Count = 2))
            ' A short wait whose result is ignored, so a third, repeated announcement would be
            ' caught by the equality check below.
            WaitFor(Function() d.Seen.Count > 2, 300)
            Assert.Equal({"Computer 1 is requesting for connection.", "Computer 2 is requesting for connection."}, d.Seen)
        End Using
        Assert.False(Ctl(main, "lblNet1").Visible)
        Assert.False(Ctl(main, "lblNet2").Visible)
    End Sub

    <Fact>
    Public Sub SendSettingsConfiguresTheClientAndTheStationAcceptsIt()
        Dim f As Form1 = Station(1, 14011)
        Dim c As Client = Connect(14011)
        ' The client's rates of 0 differ from the server's 20 and 25. The station connects but
        ' asks for no total time until the rates match.
        c.Send("clientstatus", "clientlow0", "clienthigh0", "clientsingle0", "clientminrent0", "clientgrace0", "checkrate")
        Assert.True(WaitFor(Function() connectionflag(1) = 1))
        Assert.False(c.Has("requesttotaltime"))
        ' Pushes the server's password and rates to the client. The client then replies with
        ' matching rates, and the exchange continues.
        f.sendsettings()
        Assert.True(WaitFor(Function() c.Has("serverclientaccesspw")))
        Assert.True(c.Has("serverlow20") And c.Has("serverhigh25") And c.Has("serversingle0") And c.Has("servergraceperiod0") And c.Has("serverminrental0"))
        c.Send("clientstatusrunningdual", "clientlow20", "clienthigh25", "clientsingle0", "clientminrent0", "clientgrace0", "checkrate")
        Assert.True(WaitFor(Function() c.Has("requesttotaltime")))
    End Sub

    <Fact>
    Public Sub InStartsTheSessionOnTheClient()
        Dim c As Client = Connected(1, 14021)
        Using d As New Dialogs()
            StartSession(stations(0), c)
            Assert.Empty(d.Seen)
        End Using
        Assert.Equal("1", CStr(Rows("interopt", "select TextTNUM from Timer where ComputerName = 'Computer 1'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub InWithTheConnectionGoneStillStartsTheSession()
        ' Station is called without Greeted, so no client is ever connected.
        Dim f As Form1 = Station(1, 14022)
        ' Still marked connected, with no stream to write to.
        connectionflag(1) = 1
        CType(Ctl(f, "Rbn20"), RadioButton).Checked = True
        Using d As New Dialogs()
            Press(f, "btnIn")
            Assert.Empty(d.Seen)
        End Using
        Assert.Equal("Pause", Ctl(f, "btnIn").Text)
        Assert.Equal(1, Rows("interopt", "select * from Timer where ComputerName = 'Computer 1'").Rows.Count)
    End Sub

    <Fact>
    Public Sub PauseAndResumeWaitForTheClientsOk()
        Dim c As Client = Connected(1, 14031)
        Dim f As Form1 = stations(0)
        StartSession(f, c)
        ' Pressing Pause is announced to the client with the session number.
        Press(f, "btnIn")
        Assert.True(WaitFor(Function() c.Has("pauselenient1")))
        ' Resuming asks the client first. The button reads Resume until the client answers
        ' oktoresume.
        Press(f, "btnIn")
        Assert.True(WaitFor(Function() c.Has("checkresumeconnection")))
        Assert.Equal("Resume", Ctl(f, "btnIn").Text)
        c.Send("oktoresume")
        Assert.True(WaitFor(Function() Ctl(f, "btnIn").Text = "Pause"))
        Assert.Equal("Pause", CStr(Rows("interopt", "select BtnInState from Timer where TextTNUM = '1'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub OutBillsTheSessionAndEndsItOnTheClient()
        Dim c As Client = Connected(1, 14041)
        Dim f As Form1 = stations(0)
        StartSession(f, c)
        ' Answers Yes to the confirmations that Out shows.
        Using d As New Dialogs(DialogResult.Yes, DialogResult.Yes)
            Press(f, "btnOut")
            ' Out sends the client a message built from "out" and a number, then resets its
            ' session number to 0 (tnumserver0).
            Assert.True(WaitFor(Function() c.Has("out2")))
        End Using
        Assert.True(c.Has("tnumserver0"))
        Assert.Equal("PCRental", CStr(Rows("interops", "select TransactionType from Sales where TextTNUM = '1'").Rows(0)(0)))
        Assert.Equal(0, Rows("interopt", "select * from Timer").Rows.Count)
        Assert.Equal("In", Ctl(f, "btnIn").Text)
    End Sub

    <Fact>
    Public Sub ClientBackWithinFiveMinutesEndsTheSessionAsAGracePeriodAndTheProgramGoesOn()
        main.Show()
        Dim c As Client = Connected(2, 14081)
        Dim f As Form1 = stations(0)
        f.Show()
        StartSession(f, c)
        ' The client quits mid-session, about as the start of the session.
        c.Close()
        Assert.True(WaitFor(Function() connectionflag(2) = 0))
        ' It comes back with no session of its own, within 5 minutes of the start, while the sale
        ' cannot be written; the station takes it again once it can.
        Rows("interops", "alter table Sales rename to SalesGone")
        ' With Sales renamed, the billing fails. The station still marks the client connected, and
        ' the test closes it to let the station take it again.
        Dim failed As Client = Greeted(14081)
        Assert.True(WaitFor(Function() connectionflag(2) = 1))
        Rows("interops", "alter table SalesGone rename to Sales")
        failed.Close()
        Assert.True(WaitFor(Function() connectionflag(2) = 0))
        Dim back As Client = Greeted(14081)
        Assert.True(WaitFor(Function() back.Has("tnumserver0")))
        ' Ending the session hides the station and returns its button to In.
        Assert.True(WaitFor(Function() Not f.Visible And Ctl(f, "btnIn").Text = "In"))
        Assert.Equal("GracePeriod", CStr(Rows("interops", "select TransactionType from Sales where TextTNUM = '1'").Rows(0)(0)))
        Assert.Equal(0, Rows("interopt", "select * from Timer").Rows.Count)
        ' The window thread still answers: a new session starts on the station.
        Dim again As Client = Greeted(14081)
        Assert.True(WaitFor(Function() connectionflag(2) = 1))
        CType(Ctl(f, "Rbn20"), RadioButton).Checked = True
        Press(f, "btnIn")
        Assert.True(WaitFor(Function() again.Has("inratelow2")))
    End Sub

    <Fact>
    Public Sub ClientsSessionThatTheStationLacksIsBilledAsClientTime()
        Station(1, 14091)
        ' The first time the sale cannot be written; the station takes the client again.
        Rows("interops", "alter table Sales rename to SalesGone")
        ' A client that brings session 7 with 130 seconds, which the station has no record of.
        Dim failed As Client = Greeted(14091, 130, 7)
        Assert.True(WaitFor(Function() connectionflag(1) = 1))
        Rows("interops", "alter table SalesGone rename to Sales")
        failed.Close()
        Assert.True(WaitFor(Function() connectionflag(1) = 0))
        Dim c As Client = Greeted(14091, 130, 7)
        Assert.True(WaitFor(Function() c.Has("out2")))
        Assert.True(c.Has("tnumserver0"))
        Dim sale As DataRow = Rows("interops", "select * from Sales").Rows(0)
        ' 130 seconds is 2 minutes 10 seconds, written as "00:02:10".
        Assert.Equal({"ClientTime", "7", "00:02:10"}, {sale("TransactionType"), sale("TextTNUM"), sale("HoursRental")})
    End Sub

    <Fact>
    Public Sub MiscAmountTypedInTheClientShowsOnTheStation()
        Dim c As Client = Connected(1, 14051)
        Dim f As Form1 = stations(0)
        StartSession(f, c)
        ' The amount follows the prefix. The station shows it with two decimals, so 12.5 appears
        ' as "P 12.50".
        c.Send("miscamount12.5")
        Assert.True(WaitFor(Function() Ctl(f, "lblMiscSalesAmount").Text = "P 12.50"))
        ' "" & turns a null column into "", which Val reads as 0, so the wait goes on until the
        ' amount is written.
        Assert.True(WaitFor(Function() Val("" & Rows("interopt", "select OtherItemsTemp from Timer where TextTNUM = '1'").Rows(0)(0)) = 12.5))
    End Sub

    <Fact>
    Public Sub TransferMovesAPausedSessionAndTheClientsFollow()
        Dim c1 As Client = Connected(1, 14061)
        Dim c2 As Client = Connected(2, 14062)
        Dim f1 As Form1 = stations(0), f2 As Form1 = stations(1)
        StartSession(f1, c1)
        Press(f1, "btnIn")
        Assert.True(WaitFor(Function() c1.Has("pauselenient1")))
        Ctl(f1, "btnOut").Enabled = True
        ' Plays the transfer dialog: it sets the source, destination and OK flag that the dialog's
        ' choice would set, then closes the dialog with OK.
        Dim pick As New Action(Of Form)(Sub(form)
                                            sourcecomp = 1
                                            destinationcomp = 2
                                            transferokflag = 1
                                            form.DialogResult = DialogResult.OK
                                        End Sub)
        Using d As New Dialogs(pick)
            CType(Member(main, "mnuTransfer"), MenuItem).PerformClick()
            Assert.True(WaitFor(Function() c1.Has("outtransfer")))
            ' The moved session arrives paused, so the destination's button offers Resume.
            Assert.True(WaitFor(Function() Ctl(f2, "btnIn").Text = "Resume"))
        End Using
        Assert.Equal("1", Ctl(f2, "lbltransaction").Text)
        Assert.Equal("Computer 2", CStr(Rows("interopt", "select ComputerName from Timer where TextTNUM = '1'").Rows(0)(0)))
        Press(f2, "btnIn")
        ' Resuming on the new station asks station 2's client, not station 1's.
        Assert.True(WaitFor(Function() c2.Has("checkresumeconnection")))
        c2.Send("oktoresume")
        Assert.True(WaitFor(Function() Ctl(f2, "btnIn").Text = "Pause"))
    End Sub

    <Fact>
    Public Sub ClientThatQuitsIsMarkedNotConnected()
        main.Show()
        Dim c As Client = Connected(1, 14071)
        ' The main window's connection check, sped up to 100 ms so the test sees each change
        ' quickly.
        Dim check As Timer = CType(Member(main, "Timercheckconnection"), Timer)
        check.Interval = 100
        check.Start()
        ' Set by hand, so that its becoming hidden shows the check found station 1 connected.
        Ctl(main, "lblNet1").Visible = True
        Assert.True(WaitFor(Function() Not Ctl(main, "lblNet1").Visible))
        c.Close()
        Assert.True(WaitFor(Function() Ctl(main, "lblNet1").Visible))
        Assert.Equal(0, connectionflag(1))
    End Sub
End Class
