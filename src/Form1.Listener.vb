Imports System.Net
Imports System.Net.Sockets
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs forever on the calling thread: it binds a TcpListener, serves one client connection at
    ''' a time, and reads length-prefixed strings with BinaryReader. Each message is matched by its
    ''' exact text or its prefix, and the match updates shared form fields, the Timer, Sales and
    ''' EmpLogin tables, or sends a reply. UI changes go through Me.Invoke, which waits until the
    ''' form's thread has run them. Returning from this method happens only in the networkcontrol
    ''' check.
    ''' </summary>
    Sub GetTcpData()

        ' With networkcontrol set to "off", no listener is created and the loop below never
        ' starts.
        If networkcontrol = "off" Then
            Exit Sub ''''close for updates
        End If

        ' flag only signals that Listener.Start succeeded; it is reset to 0 right after the retry
        ' loop.
        Dim flag As Integer
        ' These client-reported values are locals of this one long call, so they keep their last
        ' values across connections and are 0 until a client sends them; a checkrate before any
        ' "clientlow"/"clienthigh" message compares the server rates against 0.
        Dim clientratelow, clientratehigh, clientratesingle, CGrace, CMinRent As Double

        ''''sendee's code to read data sent from client
        Do
            ' Binding is retried until Start succeeds; any exception, such as the port being taken
            ' or serverIp not parsing, is swallowed and the attempt repeats at once with no delay.
            Try
                Listener = New TcpListener(IPAddress.Parse(serverIp), sendeePort)
                Listener.Start()
                flag = 1
            Catch expt As Exception
            End Try
        Loop Until flag = 1
        flag = 0
        ' Each pass of this loop handles one accepted connection; GoTo outermostloop jumps to the
        ' end of the body to begin the next pass.
        While True
            ' Cleared per connection and set to 1 only after a "tnumserverfromclient" message has
            ' been handled.
            gotonconnecttotaltimeflag = 0
            Dim reader As BinaryReader
            Dim writer As BinaryWriter
            Dim receiveData As String

            Try
                ' While a handler below has set reinitializingflag, no connection is accepted:
                ' clientreinitializingflag is raised, the thread waits 60 s, and the outer loop
                ' rechecks, repeating in 60 s steps until reinitializingflag is back to 0.
                If reinitializingflag = 1 Then
                    clientreinitializingflag = 1



                    Thread.Sleep(60000)


                    clientreinitializingflag = 0
                    GoTo outermostloop
                End If


                ' AcceptTcpClient blocks until a client connects. Client and Stream are shared
                ' fields, so one session runs at a time, and the next accept happens only after
                ' this session leaves the inner loop.
                Client = Listener.AcceptTcpClient

                Stream = Client.GetStream
                writer = New BinaryWriter(Stream)
                reader = New BinaryReader(Stream)
                ' Reset per connection so a grace-period notice from an earlier client cannot
                ' trigger the "requestclienttimer" reply below.
                clientstillingraceflag = 0

                ' The first message on every connection is the server's current time as text, in
                ' the current culture's format, after the "sysdateserver" prefix.
                writer.Write("sysdateserver" & Now())

                ' The internet setting follows; a nointernetaccess value other than 0 or 1 sends
                ' neither message.
                If nointernetaccess = 1 Then
                    writer.Write("dontallowinternetfromserver")
                ElseIf nointernetaccess = 0 Then
                    writer.Write("allowinternetfromserver")
                End If
                ' Each pass reads and handles one message; every handled case ends in GoTo
                ' nextmessage, and any exception leaves through the inner Catch to the outer loop.
                While True
                    Try
                        ' If the client sends nothing for 15 s, ReadString throws and the inner
                        ' Catch drops the connection, so clients must send something, even
                        ' "alcon2", within that window.
                        Client.ReceiveTimeout = 15000

                        ' Refreshed before every read so the connectionflag writes below use the
                        ' current computernumber.
                        getcomputernumber()

                        ' ReadString expects the 7-bit length prefix that
                        ' BinaryWriter.Write(String) produces, so the client must write its
                        ' messages the same way.
                        receiveData = reader.ReadString() ' read what's sent by the client... dito magsusulat ng form/response na ipapakita ng client
                        ' Once a handler has set reinitializingflag, every later message on this
                        ' connection is read and dropped, with a 1 s pause each, until the read
                        ' fails or times out.
                        If reinitializingflag = 1 Then
                            Thread.Sleep(1000)
                            GoTo nextmessage
                        End If


                        '''''''''for checking of rates--------------------------------------------------
                        If receiveData = "checkrate" Then
                            ' The first mismatch found decides clientratemessage. Example: dual
                            ' status, ratesingle 0, ratelow 20 = clientratelow 20, ratehigh 25,
                            ' clientratehigh 30 gives "Client's High Rate is different."
                            If clientstatus = "runningdual" Then
                                If ratesingle <> 0 Then
                                    clientratemessage = "Client timer is not configured for single rate."
                                ElseIf ratelow <> clientratelow Then
                                    clientratemessage = "Client's Low Rate is different."
                                ElseIf ratehigh <> clientratehigh Then
                                    clientratemessage = "Client's High Rate is different."
                                ElseIf minrentalrate <> CMinRent Then
                                    clientratemessage = "Client's Minimum Rental Rate is different."
                                ElseIf mGracePeriod <> CGrace Then
                                    clientratemessage = "Client's Grace Period is different."
                                Else

                                    clientratemessage = ""
                                End If
                            ElseIf clientstatus = "runningsingle" Then
                                ' In single mode the checks run in order: ratesingle, then minimum
                                ' rent, then grace period.
                                If ratesingle = 0 Then
                                    clientratemessage = "Client timer is not configured for dual rate."
                                ElseIf ratesingle <> clientratesingle Then
                                    clientratemessage = "Client's Single Rate is different."
                                ElseIf minrentalrate <> CMinRent Then
                                    clientratemessage = "Client's Minimum Rental Rate is different."
                                ElseIf mGracePeriod <> CGrace Then
                                    clientratemessage = "Client's Grace Period is different."
                                Else
                                    clientratemessage = ""
                                End If
                            ElseIf clientstatus = String.Empty Then
                                clientratemessage = "Client computer is not yet configured." + vbNewLine + vbNewLine + _
                                    "Please press 'Tools' then 'Send Settings to Clients'."
                            End If
                            ' For a clientstatus other than the three tested above,
                            ' clientratemessage keeps whatever it held before. Only an empty
                            ' message leads to the time request; otherwise nothing goes to the
                            ' client, and only connectionflag is set.
                            If clientratemessage = "" Then 'rate is similar to client's, time can be requested
                                writer.Write("requesttotaltime")
                                GoTo nextmessage
                            Else
                                getcomputernumber()
                                ' Every connectionflag write in this method is guarded by the same
                                ' comparison against 101.
                                If computernumber <> 101 Then
                                    connectionflag(computernumber) = 1
                                End If
                                GoTo nextmessage
                            End If
                        ElseIf receiveData = "alcon2" Then
                            ' "alcon2" gets no reply; a successful read is enough to keep the 15 s
                            ' receive timeout from firing.
                            GoTo nextmessage
                        ElseIf receiveData = "clientrequesttimefromserver" Then
                            ' The server time is sent on request with the same Now() text format
                            ' as the first message.
                            writer.Write("serversendsystime" & Now())
                            GoTo nextmessage
                        ElseIf receiveData = "servercanconstructnew" Then

                            ' The radio buttons are set to match the client's running mode, and
                            ' clientreconnect records a code per status: runninglow 3, runninghigh
                            ' 5, runningsingle 3, paused 2. Any other status falls through to the
                            ' GoTo nextmessage after the If chain.
                            If clientstatus = "runninglow" Then

                                ' Me.Invoke runs this block on the form's thread and waits for it
                                ' to finish before clientreconnect is set.
                                Me.Invoke(New MethodInvoker(Sub()
                                                                Rbn20.Checked = True
                                                                Rbn20.Enabled = True
                                                                Rbn25.Checked = False
                                                                Rbn25.Enabled = False
                                                            End Sub))

                                clientreconnect = 3

                                GoTo nextmessage
                            ElseIf clientstatus = "runninghigh" Then

                                Me.Invoke(New MethodInvoker(Sub()
                                                                Rbn20.Checked = False
                                                                Rbn20.Enabled = False
                                                                Rbn25.Checked = True
                                                                Rbn25.Enabled = True
                                                            End Sub))

                                clientreconnect = 5
                                GoTo nextmessage
                            ElseIf clientstatus = "runningsingle" Then
                                ' In single mode only Rbn20 is checked; the Enabled states and
                                ' Rbn25 are left as they are.
                                Me.Invoke(New MethodInvoker(Sub() Rbn20.Checked = True))
                                clientreconnect = 3
                                GoTo nextmessage
                            ElseIf clientstatus = "paused" Then
                                Me.Invoke(New MethodInvoker(Sub() Rbn20.Checked = True))
                                clientreconnect = 2
                                GoTo nextmessage
                            End If

                        ElseIf receiveData = "servercancompare" Then

                            ' The codes depend on clientstatus, the btnIn caption and pausestrict.
                            ' runninglow: Resume with strict gives 32, Pause gives 62.
                            ' runninghigh: 52 and 72. runningsingle: Resume with strict gives 32.
                            ' paused with Pause gives 1. paused with Resume saves the timer row.
                            ' All other combinations change nothing.
                            If clientstatus = "runninglow" Then


                                ' And evaluates both sides; with two plain comparisons the result
                                ' is the same as AndAlso.
                                If ((btnIn.Text = "Resume") And (pausestrict = 1)) Then 'force ending of pause on the client
                                    'pause will not continue irregardless of pausetime allowed
                                    Me.Invoke(New MethodInvoker(Sub()
                                                                    Rbn20.Checked = True
                                                                    Rbn20.Enabled = True
                                                                    Rbn25.Checked = False
                                                                    Rbn25.Enabled = False
                                                                End Sub))

                                    ' Set after the Invoke returns, so the buttons already show
                                    ' the low-rate state when the code is stored.
                                    clientreconnect = 32

                                    GoTo nextmessage
                                ElseIf btnIn.Text = "Pause" Then 'force pause on the client

                                    Me.Invoke(New MethodInvoker(Sub()
                                                                    Rbn20.Checked = True
                                                                    Rbn20.Enabled = True
                                                                    Rbn25.Checked = False
                                                                    Rbn25.Enabled = False
                                                                End Sub))

                                    clientreconnect = 62

                                    GoTo nextmessage
                                End If

                            ElseIf clientstatus = "runninghigh" Then

                                ' This case mirrors the low-rate case with Rbn25 selected instead
                                ' of Rbn20.
                                If ((btnIn.Text = "Resume") And (pausestrict = 1)) Then 'force ending of pause on the client

                                    Me.Invoke(New MethodInvoker(Sub()
                                                                    Rbn20.Checked = False
                                                                    Rbn20.Enabled = False
                                                                    Rbn25.Checked = True
                                                                    Rbn25.Enabled = True
                                                                End Sub))

                                    clientreconnect = 52

                                    GoTo nextmessage

                                ElseIf btnIn.Text = "Pause" Then 'force pause on the client

                                    Me.Invoke(New MethodInvoker(Sub()
                                                                    Rbn20.Checked = False
                                                                    Rbn20.Enabled = False
                                                                    Rbn25.Checked = True
                                                                    Rbn25.Enabled = True
                                                                End Sub))

                                    clientreconnect = 72

                                    GoTo nextmessage
                                End If

                            ElseIf clientstatus = "runningsingle" Then

                                ' For single mode only the strict Resume case is handled; a
                                ' "Pause" caption sets no code.
                                If ((btnIn.Text = "Resume") And (pausestrict = 1)) Then 'force ending of pause on the client

                                    Me.Invoke(New MethodInvoker(Sub() Rbn20.Checked = True))
                                    clientreconnect = 32

                                    GoTo nextmessage
                                End If

                            ElseIf clientstatus = "paused" Then

                                ' For a paused client, a "Pause" caption on the server sets code 1
                                ' and writes nothing to the database.
                                If btnIn.Text = "Pause" Then 'force resume of pausing

                                    clientreconnect = 1

                                ElseIf btnIn.Text = "Resume" Then  'resume of pausing normally

                                    ' Saves the current pause state to this transaction's Timer
                                    ' row, with DatePaused set to the moment of saving.
                                    Dim LMyConnection As New OleDbConnection(myconnectionstringtime)
                                    LMyConnection.Open()

                                    Dim LCmdUpdate As New OleDbCommand("Update Timer Set BtnInState = ?, TimeCounts20 = ?,TimeCounts25 = ?,RadioState = ?,DatePaused = ?,TotalTime = ? where TextTNUM = ?", LMyConnection)
                                    ' Values are bound by position to the ? marks in the order
                                    ' they appear in the SQL. Val(lbltransaction.Text) turns the
                                    ' label into a number and back to text, so "0012" becomes "12"
                                    ' and an empty label becomes "0".
                                    AddSqlTextParameters(LCmdUpdate, btnIn.Text, tcounts20, tcounts25, lblrbn.Tag, Now(), tcountsall, Val(lbltransaction.Text))


                                    ' If this throws, Close and Dispose are skipped and the inner
                                    ' Catch drops the client connection.
                                    LCmdUpdate.ExecuteNonQuery()

                                    LMyConnection.Close()
                                    LCmdUpdate.Dispose()
                                End If
                            End If

                            GoTo nextmessage

                        ElseIf receiveData = "oktoresume" Then

                            ' Only set here; it stays 1 until some other code clears it.
                            oktoresumeflag = 1
                            GoTo nextmessage

                        ElseIf receiveData = "clientstillingrace" Then

                            ' Read and cleared by the "requestclienttimer" step in the
                            ' zero-total-time branch, and reset at each new connection.
                            clientstillingraceflag = 1
                            GoTo nextmessage

                        ElseIf receiveData = "freesession" Then

                            ' The transaction type is kept in a shared field and also shown on the
                            ' form through Invoke.
                            transactiontype = "FreeSession"
                            Me.Invoke(New MethodInvoker(Sub() lbltransactiontype.Text = transactiontype))
                            freesessionflag = 1
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 9) = "totaltime" Then

                            ' Prefix messages carry their value right after a fixed-length prefix;
                            ' Val reads leading numeric text with "." as the decimal point and
                            ' returns 0 when there is none. Example: "totaltime3600" sets
                            ' tcountsall to 3600.
                            tcountsall = Val(receiveData.Substring(9)) 'global
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 9) = "clientlow" Then

                            ' Stored only in the local used by the next checkrate comparison.
                            clientratelow = Val(receiveData.Substring(9))
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 10) = "clienthigh" Then

                            clientratehigh = Val(receiveData.Substring(10))
                            GoTo nextmessage


                        ElseIf receiveData.Substring(0, 10) = "miscamount" Then

                            ' The amount is only raised, never lowered, during a run. Example:
                            ' current 100 and message "miscamount150.5" sets 150.5 and shows "P "
                            ' plus 150.5 in N format; "miscamount80" is ignored.
                            If Val(receiveData.Substring(10)) > dblitemsamount Then
                                dblitemsamount = Val(receiveData.Substring(10)) 'global
                                Me.Invoke(New MethodInvoker(Sub() lblMiscSalesAmount.Text = "P " & dblitemsamount.ToString("N")))
                                ' Raised only when the amount actually grew.
                                miscamountclientchangedflag = 1
                            End If
                            GoTo nextmessage


                        ElseIf receiveData.Substring(0, 10) = "tcountslow" Then

                            ' Each count message replaces the previous value instead of adding to
                            ' it.
                            tcounts20 = Val(receiveData.Substring(10)) 'global
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 10) = "totalpause" Then

                            ' pauseds is later divided by 3600 and rounded to two places to fill
                            ' the HoursPaused column.
                            pauseds = Val(receiveData.Substring(10)) 'global
                            GoTo nextmessage


                        ElseIf receiveData.Substring(0, 11) = "tcountshigh" Then

                            tcounts25 = Val(receiveData.Substring(11)) 'global
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 12) = "clientsingle" Then

                            ' Compared against ratesingle on the next checkrate.
                            clientratesingle = Val(receiveData.Substring(12))
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 12) = "clientstatus" Then

                            ' The status is taken verbatim, and the branches above compare it
                            ' exactly, so any extra character, such as a space, makes none of them
                            ' match.
                            clientstatus = receiveData.Substring(12)
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 11) = "clientgrace" Then

                            ' Compared against mGracePeriod on the next checkrate.
                            CGrace = Val(receiveData.Substring(11))
                            GoTo nextmessage


                        ElseIf receiveData.Substring(0, 12) = "employnamein" Then

                            ' Stored as sent, with no conversion.
                            emplogin = receiveData.Substring(12)
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 13) = "clientminrent" Then


                            ' Compared against minrentalrate on the next checkrate.
                            CMinRent = Val(receiveData.Substring(13))
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 15) = "clientdatelogin" Then


                            ' CDate parses with the current culture; text it cannot parse throws,
                            ' which ends the connection through the inner Catch.
                            dateloginsales = CDate(receiveData.Substring(15))
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 17) = "clientgrosspcrent" Then

                            ' Stored without any further check.
                            clientgrosspcrental = Val(receiveData.Substring(17))

                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 18) = "onconnecttotaltime" Then
                            ' This begins the reconnect handshake: the total time is saved and the
                            ' client is asked for its transaction number, which arrives as
                            ' "tnumserverfromclient".
                            onconnecttotaltime = Val(receiveData.Substring(18))
                            writer.Write("requesttnumserver")
                            GoTo nextmessage

                        ElseIf receiveData.Substring(0, 20) = "tnumserverfromclient" Then
                            ' The branches below compare this value with the server's own
                            ' tnumserver.
                            tnumserverfromclient = Val(receiveData.Substring(20))


                            ' The value 999999999 is handled specially: the label tag is set here,
                            ' and the branches below write a restore log entry for it.
                            If tnumserverfromclient = 999999999 Then

                                lbltransaction.Tag = ("transfer")
                            End If

                            ' Marks that the transaction-number exchange finished on this
                            ' connection; cleared again at the next accept.
                            gotonconnecttotaltimeflag = 1


                            ' Refreshed because restorecount and connectionflag are indexed by it
                            ' next.
                            getcomputernumber()


                            ' When restorecount for this computer is 1 and the server has no
                            ' transaction, the client's number is dropped and the counter cleared,
                            ' so the checks below treat both numbers as 0.
                            If restorecount(computernumber) = 1 And tnumserver = 0 Then 'nagrestore na itong computer na to pero di pa na loadtimer, 1 lang
                                'yung record last saved database if may invalid records... server dapat pala ang dapat magrequest ne, 
                                'kasi if di ulit nagshutdown yung server we need to request from the server so that the database will not be
                                'inaccurate,
                                restorecount(computernumber) = 0
                                tnumserverfromclient = 0
                            End If

                            ' With a nonzero client total time: both 0 sends time and asks for the
                            ' client timer. Server 0 and client set either logs a restore or
                            ' records a ClientTime sale. Server set and client 0 marks the server
                            ' row as transfer. Equal numbers ask for a compare. Different numbers
                            ' mark transfer.
                            If onconnecttotaltime <> 0 Then

                                ' The server time is sent before the request so the client gets it
                                ' first.
                                If tnumserver = 0 And tnumserverfromclient = 0 Then 'connection was just resumed, but no client timer started,'' its tnum and totaltime = 0


                                    writer.Write("serversendsystime" & Now())
                                    writer.Write("requestclienttimer")


                                ElseIf tnumserver = 0 And tnumserverfromclient <> 0 Then 'started and must load timer
                                    ' For the special value no sale is written: a restore line is
                                    ' logged, the client is told to log out, and the station
                                    ' resets.
                                    If tnumserverfromclient = 999999999 Then 'from tools, assign all time to 0 then log out

                                        Try

                                            ' Set first so the outer loop holds off new
                                            ' connections while this session is torn down.
                                            reinitializingflag = 1
                                            Dim LMyConnectionBak As New OleDbConnection(myconnectionstringtime)
                                            LMyConnectionBak.Open()

                                            ' The entry number is advanced before the insert, so
                                            ' it still moves on if the insert fails.
                                            intEmpLogEntryNumber = intEmpLogEntryNumber + 1
                                            getcomputernumber()

                                            ' The log text uses lbltransaction.Text as it stands
                                            ' at this point, before anything is written to the
                                            ' label in this branch.
                                            Dim strEmplog As String = employname & " - computer " & computernumber & " ClientRestored : TNUM = " & lbltransaction.Text
                                            Dim LCmdInsertBak As New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,?,?,?,?,?)", LMyConnectionBak)
                                            AddSqlTextParameters(LCmdInsertBak, strEmplog, CStr(Now()), Now.ToShortTimeString(), CStr(Now()), Now.ToShortTimeString(), intEmpLogEntryNumber)
                                            LCmdInsertBak.ExecuteNonQuery()
                                            LCmdInsertBak.Dispose()

                                            LMyConnectionBak.Close()


                                            ' Each write has its own Try so a broken stream does
                                            ' not stop the close and reinitialize steps that
                                            ' follow.
                                            Try
                                                writer.Write("tnumserver0")
                                            Catch exceps As Exception
                                            End Try
                                            Try
                                                writer.Write("out2")
                                            Catch exceps As Exception

                                            End Try


                                            ' Client and Stream are closed here, so the next
                                            ' ReadString after markconnected fails, and the inner
                                            ' Catch clears connectionflag and returns to the outer
                                            ' loop.
                                            Try
                                                Client.Close()

                                            Catch expt As Exception
                                            End Try

                                            Try
                                                Stream.Close()

                                            Catch expt As Exception
                                            End Try
                                            tnumserverfromclient = 0
                                            ' reinitialize runs before the jump, and the failure
                                            ' path in the Catch does the same.
                                            reinitialize()


                                            GoTo markconnected
                                        Catch Except As Exception
                                                reinitialize()
                                            GoTo markconnected
                                        End Try
                                    End If

                                    ' For any other client number, the client's session is saved
                                    ' as a ClientTime sale before the client is logged out.
                                    Try
                                        reinitializingflag = 1 'set flag to prevent client from sending another data to this server
                                        tout = Now()
                                        touts = timetoseconds(tout)
                                        strtimeout = tout.ToShortTimeString()
                                        strtimein = dateloginsales.ToShortTimeString()
                                        strtimepaused = Label24.Text
                                        ' Pause seconds become hours, for example 5400 s gives
                                        ' 1.5.
                                        dblHoursPaused = Math.Round((pauseds / 3600), 2)
                                        datesales = Now.ToShortDateString()


                                        ' The sale is dated to the previous day when touts is
                                        ' below intsalesaccounting × 3600 and the setting isn't
                                        ' 24. Example: with a setting of 6 the threshold is 21600,
                                        ' and a lower touts moves datesales back one day.
                                        If touts < (intsalesaccounting * 3600) And intsalesaccounting <> 24 Then

                                            datesales = DateAdd(DateInterval.Day, -1, datesales)
                                            datesales = datesales.ToShortDateString()

                                        End If

                                        intEntryNumber = intEntryNumber + 1

                                        transactiontype = "ClientTime"

                                        ' The label is set through Invoke so that the Tnum and
                                        ' TextTNUM parameters below read the client's number.
                                        Me.Invoke(New MethodInvoker(Sub() lbltransaction.Text = tnumserverfromclient))

                                        ' onconnecttotaltime seconds are converted by
                                        ' secondstotime, and that text fills the HoursRental
                                        ' column.
                                        Me.Invoke(New MethodInvoker(Sub() lbltimeall.Text = secondstotime(onconnecttotaltime)))

                                        Dim LMyConnectionSale As New OleDbConnection(myconnectionstringsale)
                                        LMyConnectionSale.Open()


                                        Dim LInsCMDSales As New OleDbCommand("INSERT INTO Sales (TransactionType,DateOut,TimeOut,EmpName,Tnum,TextTNUM,ComputerName,salesdate,HoursPaused,TimePaused,HoursRental,EntryNumber) VALUES (?,?,?,?,?,?,?,?,?,?,?,?)", LMyConnectionSale)
                                        ' The 12 values follow the 12 columns in order; Tnum and
                                        ' TextTNUM both take the label text.
                                        AddSqlTextParameters(LInsCMDSales, transactiontype, CStr(tout), strtimeout, employname, lbltransaction.Text, lbltransaction.Text, lblcompname.Text, CStr(datesales), dblHoursPaused, strtimepaused, lbltimeall.Text, intEntryNumber)
                                        LInsCMDSales.ExecuteNonQuery()
                                        LInsCMDSales.Dispose()
                                        LMyConnectionSale.Close()


                                        transactiontype = String.Empty


                                        ' Cleared only after the insert, because the insert reads
                                        ' the label.
                                        Me.Invoke(New MethodInvoker(Sub() lbltransaction.Text = ""))

                                        Try
                                            writer.Write("tnumserver0")
                                        Catch exceps As Exception
                                        End Try
                                        ' Unlike the write above, a failure here is not caught
                                        ' locally; it skips the closes, and the Catch only calls
                                        ' reinitialize.
                                        writer.Write("out2")

                                        Try
                                            Client.Close()
                                        Catch expt As Exception
                                        End Try
                                        Try
                                            Stream.Close()
                                        Catch expt As Exception
                                        End Try

                                        reinitialize()

                                    Catch exceps As Exception
                                        ' A failed step leaves the station idle and taking clients again.
                                        reinitialize()
                                    End Try
                                ElseIf tnumserver <> 0 And tnumserverfromclient = 0 Then
                                    ' The server still has a session but the client has none: the
                                    ' server's row is tagged transfer and the connection is closed
                                    ' without a sale.
                                    reinitializingflag = 1 'set flag to prevent client from sending another data to this server

                                    Me.Invoke(New MethodInvoker(Sub() lbltransaction.Text = tnumserver))
                                    ' Tag is set directly, while Text goes through Invoke; the
                                    ' Update reads Text after the Invoke has returned.
                                    lbltransaction.Tag = "transfer"

                                    Dim LMyConnectionUpTimer As New OleDbConnection(myconnectionstringtime)
                                    LMyConnectionUpTimer.Open()
                                    Dim LCmdUpTimer As New OleDbCommand("Update Timer Set TransferTag = 'transfer' where TextTNUM = ?", LMyConnectionUpTimer)
                                    ' The label was just set to tnumserver, so this updates the
                                    ' server's own row.
                                    AddSqlTextParameters(LCmdUpTimer, Val(lbltransaction.Text))


                                    LCmdUpTimer.ExecuteNonQuery()
                                    LMyConnectionUpTimer.Close()
                                    LCmdUpTimer.Dispose()


                                    Try
                                        Client.Close()
                                    Catch expt As Exception
                                    End Try

                                    Try
                                        Stream.Close()
                                        ' Both outcomes jump to markconnected, so a failed close
                                        ' does not change the path.
                                        GoTo markconnected
                                    Catch exep As Exception
                                        GoTo markconnected '  transfer to server sysdate and reinit client's sysdate
                                    End Try


                                ElseIf tnumserver <> 0 And tnumserverfromclient <> 0 And tnumserver = tnumserverfromclient Then
                                    ' Same transaction on both sides: the client gets the server
                                    ' time and is asked to compare, which leads to a
                                    ' "servercancompare" message.
                                    writer.Write("serversendsystime" & Now())
                                    writer.Write("requestcompareclienttimer")
                                ElseIf tnumserver <> 0 And tnumserverfromclient <> 0 And tnumserver <> tnumserverfromclient Then

                                    ' The transaction numbers differ: the server's row is tagged
                                    ' transfer the same way as in the case above.
                                    reinitializingflag = 1

                                    Me.Invoke(New MethodInvoker(Sub() lbltransaction.Text = tnumserver)) 'put the other records in transfer
                                    lbltransaction.Tag = "transfer"

                                    Dim LMyConnectionUpTimer As New OleDbConnection(myconnectionstringtime)
                                    LMyConnectionUpTimer.Open()
                                    Dim LCmdUpTimer As New OleDbCommand("Update Timer Set TransferTag = 'transfer' where TextTNUM = ?", LMyConnectionUpTimer)
                                    AddSqlTextParameters(LCmdUpTimer, Val(lbltransaction.Text))

                                    LCmdUpTimer.ExecuteNonQuery()
                                    ' For the special client value the connection stays open: a
                                    ' restore line is logged with the same open database
                                    ' connection, the client is told to log out, and
                                    ' reinitializingflag goes back to 0 so messages on this
                                    ' connection are handled again.
                                    If tnumserverfromclient = 999999999 Then 'to transfer records from restoring
                                        intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                                        getcomputernumber()
                                        Dim strEmplog As String = employname & " - computer " & computernumber & " ClientRestored : TNUM = " & lbltransaction.Text
                                        Dim LCmdInsertBak As New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,?,?,?,?,?)", LMyConnectionUpTimer)
                                        AddSqlTextParameters(LCmdInsertBak, strEmplog, CStr(Now()), Now.ToShortTimeString(), CStr(Now()), Now.ToShortTimeString(), intEmpLogEntryNumber)
                                        LCmdInsertBak.ExecuteNonQuery()
                                        LCmdInsertBak.Dispose()
                                        Try
                                            writer.Write("tnumserver0")
                                        Catch exceps As Exception
                                        End Try
                                        Try
                                            writer.Write("out2")
                                        Catch exceps As Exception

                                        End Try


                                        tnumserverfromclient = 0
                                        reinitializingflag = 0
                                    Else
                                        ' For any other client number the connection is closed,
                                        ' and the next read sends control to the outer loop.
                                        Try
                                            Client.Close()
                                        Catch expt As Exception
                                        End Try

                                        Try
                                            Stream.Close()
                                        Catch expt As Exception
                                        End Try
                                    End If

                                    ' Both paths close the database connection here, after the
                                    ' extra insert in the restore case.
                                    LMyConnectionUpTimer.Close()
                                    LCmdUpTimer.Dispose()
                                End If
' Every path in the nonzero-total-time block ends here.
markconnected:
                                getcomputernumber()
                                If computernumber <> 101 Then
                                    connectionflag(computernumber) = 1
                                End If
                            ElseIf onconnecttotaltime = 0 Then

                                ' With zero client total time: both numbers 0 asks for the client
                                ' timer only after a grace notice. Server set, client 0 and no
                                ' transfer tag either tags the row transfer (tcountsall over 300)
                                ' or ends the session as a zero-value grace-period sale. Server 0
                                ' with a client number after a grace notice logs the client out.
                                If tnumserver = 0 And tnumserverfromclient = 0 Then
                                    ' On a single-line If the colon-joined statements all belong
                                    ' to Then, so the flag is cleared and the request sent only
                                    ' when it was 1, once per notice.
                                    If clientstillingraceflag = 1 Then clientstillingraceflag = 0 : writer.Write("requestclienttimer")
                                ElseIf tnumserver <> 0 And tnumserverfromclient = 0 And (lbltransaction.Tag <> "transfer") Then
                                    ' 5 × 60 = 300 s. Example: tcountsall 600 tags the row
                                    ' transfer and jumps to markconnected2; 240 falls through to
                                    ' the grace-period close below.
                                    If tcountsall > 5 * 60 Then  '' be sure haven't logged out first before resetting totaltime

                                        ' Set before the database work so the outer loop holds off
                                        ' new clients.
                                        reinitializingflag = 1 'set flag to prevent client from sending another data to this server

                                        Me.Invoke(New MethodInvoker(Sub() lbltransaction.Text = tnumserver))
                                        lbltransaction.Tag = "transfer"

                                        Dim LMyConnectionUpTimer As New OleDbConnection(myconnectionstringtime)
                                        LMyConnectionUpTimer.Open()
                                        Dim LCmdUpTimer As New OleDbCommand("Update Timer Set TransferTag = 'transfer' where TextTNUM = ?", LMyConnectionUpTimer)
                                        AddSqlTextParameters(LCmdUpTimer, Val(lbltransaction.Text))


                                        LCmdUpTimer.ExecuteNonQuery()
                                        LMyConnectionUpTimer.Close()
                                        LCmdUpTimer.Dispose()


                                        Try
                                            Client.Close()

                                        Catch expt As Exception

                                        End Try

                                        Try
                                            Stream.Close()
                                            GoTo markconnected2
                                        Catch exep As Exception
                                            GoTo markconnected2 '  transfer to server sysdate and reinit client's sysdate
                                        End Try

                                    End If

                                    ' Ends the server's session as a grace-period sale with every
                                    ' money column at 0, then deletes its Timer row.
                                    Try
                                        reinitializingflag = 1 'set flag to prevent client from sending another data to this server
                                        tout = Now()
                                        touts = timetoseconds(tout)
                                        strtimeout = tout.ToShortTimeString()
                                        strtimein = dateloginsales.ToShortTimeString()
                                        strtimepaused = Label24.Text
                                        Dim strtimerentalsales As String
                                        ' While the grace countdown is still running, the rental
                                        ' time is recorded and shown as 00:00:00; otherwise the
                                        ' label's current text is used.
                                        If intGracePeriodCountDown > 0 Then
                                            strtimerentalsales = "00:00:00"
                                            Me.Invoke(New MethodInvoker(Sub() lbltimeall.Text = strtimerentalsales))
                                        Else
                                            strtimerentalsales = lbltimeall.Text
                                        End If
                                        dblHoursPaused = Math.Round((pauseds / 3600), 2)
                                        datesales = Now.ToShortDateString()


                                        ' Same previous-day rule as the ClientTime sale above.
                                        If touts < (intsalesaccounting * 3600) And intsalesaccounting <> 24 Then

                                            datesales = DateAdd(DateInterval.Day, -1, datesales)
                                            datesales = datesales.ToShortDateString()

                                        End If

                                        intEntryNumber = intEntryNumber + 1

                                        Dim dblcashin As Double
                                        ' One zero value fills ItemsTotal, NetPCrental,
                                        ' GrossPCrental and PromoDiscount.
                                        dblcashin = 0 'give pesos to renter on grace period
                                        transactiontype = "GracePeriod"

                                        'SQL INSERT STATEMENT

                                        Dim LMyConnectionSale As New OleDbConnection(myconnectionstringsale)
                                        LMyConnectionSale.Open()


                                        Dim LInsCMDSales As New OleDbCommand("INSERT INTO Sales (TransactionType,ItemsTotal,DateIn,TimeIn,DateOut,TimeOut,EmpName,NetPCrental,CustomerName,Tnum,TextTNUM,ComputerName,GrossPCrental,salesdate,HoursPaused,TimePaused,HoursRental,PromoDiscount,EntryNumber) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", LMyConnectionSale)
                                        ' The 19 values are bound by position to the 19 columns;
                                        ' DateIn uses dateloginsales from the "clientdatelogin"
                                        ' message.
                                        AddSqlTextParameters(LInsCMDSales, transactiontype, dblcashin, dateloginsales, strtimein, CStr(tout), strtimeout, employname, dblcashin, ComboBox1.Text, Val(lbltransaction.Text), Val(lbltransaction.Text), lblcompname.Text, dblcashin, CStr(datesales), dblHoursPaused, strtimepaused, strtimerentalsales, dblcashin, intEntryNumber)
                                        LInsCMDSales.ExecuteNonQuery()
                                        LInsCMDSales.Dispose()
                                        LMyConnectionSale.Close()

                                        transactiontype = String.Empty

                                        Dim LMyConnectionDelTimer As New OleDbConnection(myconnectionstringtime)


                                        LMyConnectionDelTimer.Open()


                                        intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                                        getcomputernumber()

                                        ' The "log out on client" wording replaces this only when
                                        ' tcountsall is above 300.
                                        Dim strEmplog As String = employname & " - timer " & computernumber & " graceperiod : TNUM = " & lbltransaction.Text
                                        If tcountsall > 5 * 60 Then
                                            strEmplog = employname & " - timer " & computernumber & " log out on client : TNUM = " & lbltransaction.Text
                                        End If
                                        Dim LCmdInsert As New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,?,?,?,?,?)", LMyConnectionDelTimer)
                                        AddSqlTextParameters(LCmdInsert, strEmplog, CStr(Now()), Now.ToShortTimeString(), CStr(Now()), Now.ToShortTimeString(), intEmpLogEntryNumber)
                                        LCmdInsert.ExecuteNonQuery()
                                        LCmdInsert.Dispose()

                                        ' The Timer row is deleted after the sale and the log line
                                        ' are written, all on one open connection.
                                        Dim LCmdDelTimer As New OleDbCommand("DELETE FROM Timer where (TextTNUM = ?)", LMyConnectionDelTimer)
                                        AddSqlTextParameters(LCmdDelTimer, tnumserver)

                                        LCmdDelTimer.ExecuteNonQuery()
                                        LCmdDelTimer.Dispose()


                                        LMyConnectionDelTimer.Close()
                                        ' Per-computer state is indexed by computernumber without
                                        ' the 101 check used for connectionflag.
                                        outflag(computernumber) = "out"
                                        inflag(computernumber) = ""
                                        Me.Invoke(New MethodInvoker(Sub()
                                                                        btnIn.BackColor = SystemColors.Control 'announce vs logged out timer
                                                                        lblnotifyall.BackColor = SystemColors.Control
                                                                    End Sub))

                                        ' Hidden on the form's thread: from this one it waits on the
                                        ' window system for good under Mono.
                                        Me.Invoke(New MethodInvoker(AddressOf Hide))

                                        ' Cleared before sending, so the client receives
                                        ' "tnumserver0".
                                        tnumserver = 0

                                        writer.Write("tnumserver" & tnumserver)

                                        Try
                                            Client.Close()
                                        Catch expt As Exception
                                        End Try
                                        Try
                                            Stream.Close()
                                        Catch expt As Exception
                                        End Try

                                        ' Only a full success reaches reinitialize; the Catch
                                        ' instead lets the station accept clients again with the
                                        ' session kept.
                                        reinitialize()


                                    Catch exceps As Exception
                                        ' A failed step keeps the session, and the station takes clients again to
                                        ' end it when the client connects again.
                                        reinitializingflag = 0
                                    End Try

                                ElseIf tnumserver = 0 And tnumserverfromclient <> 0 And clientstillingraceflag = 1 Then


                                    ' The client has a transaction the server doesn't know and
                                    ' reported grace, so it is told to log out and the station
                                    ' resets.
                                    reinitializingflag = 1
                                    writer.Write("out2")
                                    Try
                                        Client.Close()
                                    Catch expt As Exception
                                    End Try
                                    Try
                                        Stream.Close()
                                    Catch expt As Exception
                                    End Try

                                    reinitialize() 'on main form activities
                                End If
' Every path in the zero-total-time block ends here.
markconnected2:
                                ' Refreshed again before connectionflag is set, because the
                                ' handlers above may have changed computernumber.
                                getcomputernumber()
                                If computernumber <> 101 Then
                                    connectionflag(computernumber) = 1
                                End If
                            End If
                        End If

                        ' Messages that match no case also arrive here, so unknown text is ignored
                        ' without a reply.
                        GoTo nextmessage

                    Catch exceps As Exception
                        ' Uses the computernumber from the latest getcomputernumber call.
                        If computernumber <> 101 Then
                            connectionflag(computernumber) = 0
                        End If
                        ' After this, the outer loop accepts again or, if reinitializingflag is
                        ' set, waits.
                        Client.Close()
                        Stream.Close()
                        ' The outer Catch is skipped, so this pass ends without running it.
                        GoTo outermostloop

                    End Try
' End of one message; the inner loop reads the next.
nextmessage:
                End While
            Catch exceps As Exception
            End Try
' End of one connection's pass; the outer loop checks reinitializingflag and accepts again.
outermostloop:
        End While
    End Sub

    ''' <summary>
    ''' Every value is bound as text with "" &amp; value, so Nothing becomes an empty string and
    ''' numbers and dates take their current-culture text. Example: 12.5 gives "12.5" where "." is
    ''' the decimal separator. OLE DB ? placeholders are positional, so the names are ignored and
    ''' values must follow the order of the ? marks.
    ''' </summary>
    Private Sub AddSqlTextParameters(ByVal command As OleDbCommand, ByVal ParamArray values() As Object)
        For Each value As Object In values
            command.Parameters.AddWithValue("?", "" & value)
        Next
    End Sub
End Class
