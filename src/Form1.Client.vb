Imports System.Threading
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Math
Imports System.IO
Imports System.Diagnostics.Process
Imports System.Security.AccessControl
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    'declaration and initialization
    '--------------------------------------------
    '---------------------------------------------------
    Dim j As Integer
    ''' <summary>
    ''' Counts Timerdelaybtnin ticks. The handler enables btnIn and sets it back to 0 after 3 ticks
    ''' when networking is on, or after 1 tick when it is off.
    ''' </summary>
    Dim p As Integer

    ''' <summary>
    ''' Polls reconnect state that is held in shared flags. When gotonconnecttotaltimeflag is 0 it
    ''' stops the keep-alive timer, and when it is 1 it starts it; either way the flag then becomes
    ''' 2, so the change happens only once. Each handled clientreconnect code moves to its follow-on
    ''' value before Btnin_Click runs, so a later tick does not repeat the same step. Codes 62 and
    ''' 72 compare the transaction number the client reported with tnumserver before anything
    ''' resumes.
    ''' </summary>
    Private Sub TimerReconnect_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerReconnect.Tick
        If networkcontrol = "on" Then
            If gotonconnecttotaltimeflag = 0 Then
                Timerkeepconnectionalive.Stop()
                gotonconnecttotaltimeflag = 2
            ElseIf gotonconnecttotaltimeflag = 1 Then
                Timerkeepconnectionalive.Start()
                gotonconnecttotaltimeflag = 2
            End If
        End If
        If clientreconnect = 2 Then  'from in to pause
            clientreconnect = 21
            Btnin_Click(sender, e)
        ElseIf clientreconnect = 3 Then  'from pause to inin
            clientreconnect = 31
            Btnin_Click(sender, e)
        ElseIf clientreconnect = 32 Then
            clientreconnect = 33
            Btnin_Click(sender, e)
        ElseIf clientreconnect = 5 Then 'in out    from inin to out
            clientreconnect = 51
            Btnin_Click(sender, e)

        ElseIf clientreconnect = 52 Then
            clientreconnect = 53
            Btnin_Click(sender, e)
        ElseIf clientreconnect = 62 Then
            ' A mismatch means the client holds a different session. This station's Timer row is
            ' deleted, the station is marked out, and the form is hidden and reset. Exit Sub then
            ' skips the misc-sales sync at the end.
            If tnumserverfromclient <> tnumserver Then 'client transaction number not match (transferred to  different client)
                Dim cmdnext1 As OleDbCommand
                Dim myconnext1 As OleDbConnection
                ' The code is cleared before the delete runs, so a later tick does not enter this
                ' branch again even if the delete throws.
                clientreconnect = 0
                myconnext1 = New OleDbConnection(myconnectionstringtime)
                myconnext1.Open()
                MsgBox("62")
                ' OLE DB binds ? marks by position, so the single AddWithValue below supplies
                ' TextTNUM.
                cmdnext1 = New OleDbCommand("DELETE FROM Timer where (TextTNUM = ?)", myconnext1)
                cmdnext1.Parameters.AddWithValue("?", CStr(tnumserver))
                cmdnext1.ExecuteNonQuery()
                cmdnext1.Dispose()
                myconnext1.Close()

                outflag(computernumber) = "out"
                inflag(computernumber) = ""
                btnIn.BackColor = System.Drawing.SystemColors.Control
                lblnotifyall.BackColor = System.Drawing.SystemColors.Control
                Me.Hide()
                reinitialize()
                Exit Sub

            Else ' client transaction number match
                ' On a match the session resumes at the Timer1 rate. Timer2 is stopped so only one
                ' rate counts. The row is saved with RadioState rbn20 and DatePaused set to now,
                ' so a later reload counts running time from this moment.
                clientreconnect = 0
                Timer2.Stop()
                Timer1.Start()


                Dim cmdbtnin As OleDbCommand
                Dim myconbtnin As OleDbConnection
                myconbtnin = New OleDbConnection(myconnectionstringtime)
                myconbtnin.Open()
                ' There are six ? marks, filled in order by the six AddWithValue calls: caption,
                ' the two counts, date, total, and TextTNUM last. Val turns non-numeric
                ' transaction text into 0.
                cmdbtnin = New OleDbCommand("Update Timer Set BtnInState = ?, TimeCounts20 = ?,TimeCounts25 = ?,RadioState = 'rbn20',DatePaused = ?,TotalTime = ? where TextTNUM = ?", myconbtnin)
                cmdbtnin.Parameters.AddWithValue("?", btnIn.Text)
                cmdbtnin.Parameters.AddWithValue("?", CStr(tcounts20))
                cmdbtnin.Parameters.AddWithValue("?", CStr(tcounts25))
                cmdbtnin.Parameters.AddWithValue("?", CStr(Now()))
                cmdbtnin.Parameters.AddWithValue("?", CStr(tcountsall))
                cmdbtnin.Parameters.AddWithValue("?", CStr(Val(lbltransaction.Text)))
                cmdbtnin.ExecuteNonQuery()
                myconbtnin.Close()
                cmdbtnin.Dispose()
            End If
        ElseIf clientreconnect = 72 Then '61..transfer paused..clientno match
            If tnumserverfromclient <> tnumserver Then 'client transaction number not match (transferred to  different client)
                Dim cmdnext1 As OleDbCommand
                Dim myconnext1 As OleDbConnection
                clientreconnect = 0
                myconnext1 = New OleDbConnection(myconnectionstringtime)
                myconnext1.Open()
                MsgBox("72")
                cmdnext1 = New OleDbCommand("DELETE FROM Timer where (TextTNUM = ?)", myconnext1)
                cmdnext1.Parameters.AddWithValue("?", CStr(tnumserver))
                cmdnext1.ExecuteNonQuery()
                cmdnext1.Dispose()
                myconnext1.Close()

                outflag(computernumber) = "out"
                inflag(computernumber) = ""
                btnIn.BackColor = System.Drawing.SystemColors.Control
                lblnotifyall.BackColor = System.Drawing.SystemColors.Control
                Me.Hide()
                reinitialize()
                Exit Sub
            Else 'client transaction number match 
                ' This is the same resume as the 62 case, but at the Timer2 rate, and the row is
                ' saved with RadioState rbn25.
                clientreconnect = 0
                Timer1.Stop()
                Timer2.Start()

                Dim cmdbtnin As OleDbCommand
                Dim myconbtnin As OleDbConnection
                myconbtnin = New OleDbConnection(myconnectionstringtime)
                myconbtnin.Open()
                cmdbtnin = New OleDbCommand("Update Timer Set BtnInState = ?, TimeCounts20 = ?,TimeCounts25 = ?,RadioState = 'rbn25',DatePaused = ?,TotalTime = ? where TextTNUM = ?", myconbtnin)
                cmdbtnin.Parameters.AddWithValue("?", btnIn.Text)
                cmdbtnin.Parameters.AddWithValue("?", CStr(tcounts20))
                cmdbtnin.Parameters.AddWithValue("?", CStr(tcounts25))
                cmdbtnin.Parameters.AddWithValue("?", CStr(Now()))
                cmdbtnin.Parameters.AddWithValue("?", CStr(tcountsall))
                cmdbtnin.Parameters.AddWithValue("?", CStr(Val(lbltransaction.Text)))
                cmdbtnin.ExecuteNonQuery()
                myconbtnin.Close()
                cmdbtnin.Dispose()
            End If

        End If
        If miscamountclientchangedflag = 1 And Val(lbltransaction.Text) <> 0 Then

            miscamountclientchangedflag = 0
            Dim cmditems As OleDbCommand
            Dim myconitems As OleDbConnection
            myconitems = New OleDbConnection(myconnectionstringtime)
            myconitems.Open()
            ' The four ? marks are OtherItemsTemp, ItemPrice5, ItemTotal5 and TextTNUM, bound by
            ' position to the four AddWithValue calls below.
            cmditems = New OleDbCommand("Update Timer Set OtherItemsTemp = ?, Quantity = '0',Particulars = '',ItemPrice = '0',ItemTotal = '0',Quantity2 = '0',Particulars2 = '',ItemPrice2 = '0',ItemTotal2 = '0',Quantity3 = '0',Particulars3 = '',ItemPrice3 = '0',ItemTotal3 = '0',Quantity4 = '0',Particulars4 = '',ItemPrice4 = '0',ItemTotal4 = '0',Quantity5 = '1',Particulars5 = 'no details from client computer',ItemPrice5 = ?,ItemTotal5 = ? where TextTNUM = ?", myconitems)
            cmditems.Parameters.AddWithValue("?", CStr(dblitemsamount))
            cmditems.Parameters.AddWithValue("?", CStr(dblitemsamount))
            cmditems.Parameters.AddWithValue("?", CStr(dblitemsamount))
            cmditems.Parameters.AddWithValue("?", lbltransaction.Text)
            cmditems.ExecuteNonQuery()
            myconitems.Close()
            cmditems.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The tooltip follows btnIn's current caption. Any other caption leaves the previous tip in
    ''' place.
    ''' </summary>
    Private Sub btnIn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIn.MouseEnter
        If btnIn.Text = "In" Then
            ToolTip1.SetToolTip(btnIn, "click to start timer / right click for free session")

        ElseIf btnIn.Text = "Pause" Then
            ToolTip1.SetToolTip(btnIn, "click to pause timer")
        ElseIf btnIn.Text = "Resume" Then
            ToolTip1.SetToolTip(btnIn, "click to resume timer")
        End If
    End Sub
    ''' <summary>
    ''' Starts a free session at this station. It is refused only when networking is on and the
    ''' station is disconnected. A user other than Owner passes only if adminfreesession is nonzero
    ''' and the user is Admin. After that, the password dialog must leave setpassflag at 1.
    ''' </summary>
    Private Sub mnuFreeSession_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFreeSession.Click
        getcomputernumber()

        If connectionflag(computernumber) = 0 And networkcontrol = "on" Then
            MsgBox("Computer " & computernumber & " is not connected.", MsgBoxStyle.Information, "ZenraVex")
        Else
            If employname <> "Owner" Then
                If adminfreesession = 0 Then

                    MsgBox("Please log in using 'Owner' account.", MsgBoxStyle.Information, "ZenraVex")
                    Exit Sub
                End If
                If employname <> "Admin" Then
                    MsgBox("Please log in using 'Owner' or 'Admin' account.", MsgBoxStyle.Information, "ZenraVex")
                    Exit Sub
                End If
            End If

            ' ShowDialog blocks until the password form closes, so setpassflag is read only after
            ' it.
            Dim passForm As New FormPass
            passForm.Tag = "freesession"
            passForm.ShowDialog()


            If setpassflag = 1 Then

                ' Reset so the next dialog starts again from 0.
                setpassflag = 0
                emplogin = employname
                transactiontype = "FreeSession"
                lbltransactiontype.Text = transactiontype
                ' The session is marked as free and typed FreeSession before Btnin_Click starts
                ' it.
                freesessionflag = 1

                If networkcontrol = "on" Then
                    ' A failed send to the client is swallowed; the free session still starts
                    ' locally.
                    Try
                        Dim writer As New BinaryWriter(Stream)
                        writer.Write("freesession")
                    Catch exp2 As Exception
                    End Try
                End If

                Btnin_Click(sender, e)

            End If
        End If
    End Sub

    Private Sub lblPromoDiscountAmounttoclient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPromoDiscountAmounttoclient.TextChanged

    End Sub
    ''' <summary>
    ''' MainForm names the form "Computer n" before showing it. A session rebuilt from a saved
    ''' Timer row (MainForm binds lbltransaction to its Tnum) is reloaded as transferreload does; if
    ''' it was running, the time since DatePaused less the power-cut credit in brownouttime is added
    ''' to its rate and the count goes on. A customer's session goes on as that customer's. Its
    ''' amount is shown at once, so an Out before the next tick bills it.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblcompname.Text = Me.Text
        lbl25.Text = ratehigh
        Label2.Text = "P " & ratehigh & " / Hr"
        lbl20.Text = ratelow
        Label1.Text = "P " & ratelow & " / Hr"
        ' GetTcpData runs on a background thread, so it does not keep the process alive at exit.
        ' No listener is started for the form titled "Computer 101".
        If Me.Text <> "Computer 101" Then
            thdTcp = New Thread(AddressOf GetTcpData)
            thdTcp.IsBackground = True
            thdTcp.Start()
        End If
        ' A fresh station with no transaction stops here in its designer state.
        If lbltransaction.Text = String.Empty Then Exit Sub
        transferreload()
        If btnIn.Text = "Pause" Then
            ' For example, DatePaused 10:00:00, now 10:05:00 and brownouttime 60 give 300 − 60 =
            ' 240 seconds, added to the rate that lblrbn.Tag names.
            Dim running As Double = Now.Subtract(CDate(lblpauserestores.Text)).TotalSeconds - brownouttime
            ' transferreload started the paused-time counter; a session that was running must not
            ' also count as paused.
            Timerpausedcountall.Stop()
            If lblrbn.Tag = "rbn20" Then
                tcounts20 = tcounts20 + running
                ' Disabling the other rate's controls leaves only the active rate usable while the
                ' timer runs.
                Rbn25.Enabled = False
                lbl25.Enabled = False
                Timer1.Start()
            Else
                tcounts25 = tcounts25 + running
                Rbn20.Enabled = False
                lbl20.Enabled = False
                Timer2.Start()
            End If
            ' The total is rebuilt from both rates so it includes the seconds just added.
            tcountsall = tcounts20 + tcounts25
            btnOut.Enabled = False
            btnIn.BackColor = Color.CornflowerBlue
            Lblwarning.BackColor = btnIn.BackColor
            Lblwarning.Text = "Open Time"
        End If
        If brownouttime <> 0 Then
            ' The credit moves into DatePaused, so it counts once: a later restore counts from
            ' there, and a later update writes DatePaused with counts that already hold it.
            Dim con As New OleDbConnection(myconnectionstringtime)
            con.Open()
            Dim cmd As New OleDbCommand("Update Timer Set DatePaused = ?, BrownoutTime = 0 where TextTNUM = ?", con)
            ' For example, DatePaused 10:00:00 with brownouttime 60 is written back as 10:01:00.
            cmd.Parameters.AddWithValue("@DatePaused", CStr(CDate(lblpauserestores.Text).AddSeconds(brownouttime)))
            cmd.Parameters.AddWithValue("@TextTNUM", CStr(tnumserver))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            con.Close()
            brownouttime = 0
        End If
        showamounts()
    End Sub

    ''' <summary>
    ''' Puts the station back to its idle state after a session ends, as the designer leaves it.
    ''' From the listener thread it runs on the form's thread through Invoke.
    ''' </summary>
    Public Sub reinitialize()
        ' On another thread the call is marshalled to the form's thread, and Invoke waits until
        ' the reset there has finished.
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf reinitialize))
            Exit Sub
        End If
        ' All session timers stop before the counters are zeroed, so no tick bills from a
        ' half-reset state.
        Timer1.Stop()
        Timer2.Stop()
        Timerpausedcountall.Stop()
        Timernotify20.Stop()
        Timernotify25.Stop()
        Timerpromo.Stop()
        Timeroktoresume20.Stop()
        Timeroktoresume25.Stop()
        tcounts20 = 0
        tcounts25 = 0
        tcountsall = 0
        pauseds = 0
        intGracePeriodCountDown = 0
        dblAmount20 = 0
        dblAmount25 = 0
        dblAmountall = 0
        dblAmountallafterpromo = 0
        dblitemsamount = 0
        freesessionflag = 0
        oktoresumeflag = 0
        IsSendsystime = 0
        transactiontype = String.Empty
        tnumserver = 0
        tnumserverfromclient = 0
        onconnecttotaltime = 0

        ' Empty text makes Val give 0, so the misc-sales sync in TimerReconnect_Tick skips this
        ' station until a new session starts.
        lbltransaction.Text = ""
        ' Any Tag other than "transfer" lets the keep-alive timer send times and counts again.
        lbltransaction.Tag = "none"
        lbltransactiontype.Text = ""
        lblin1.Text = ""
        btnIn.Text = "In"
        btnIn.Tag = ""
        btnIn.BackColor = SystemColors.Control
        btnIn.Enabled = True
        Lblwarning.Text = ""
        Lblwarning.BackColor = SystemColors.Control
        Rbn20.Checked = False
        Rbn25.Checked = False
        Rbn20.Enabled = True
        Rbn25.Enabled = True
        lbl20.Enabled = True
        lbl25.Enabled = True
        btnCancel.Enabled = True
        btnOut.Enabled = False
        btnMiscSales.Enabled = False
        mnuchangerate.Enabled = False
        txtnotifyminutes20.Text = ""
        txtnotifyminutes25.Text = ""
        txtnotifyminutes20.Enabled = False
        txtnotifyminutes25.Enabled = False
        lblnotify20.Text = ""
        lblnotify25.Text = ""
        lblnotifyall.Text = ""
        Label5.Text = ""
        Label6.Text = ""
        lbltimeall.Text = ""
        Label24.Text = ""
        lblamount20.Text = ""
        lblamount25.Text = ""
        lblamountall.Text = ""
        lblamountbig.Text = ""
        lblamountbig.Tag = ""
        lblamountview.Text = ""
        lblMiscSalesAmount.Text = ""

        ' The customer block: ComboBox1_SelectedIndexChanged clears the promo view.
        ComboBox1.Text = ""
        txtpassword.Text = ""
        ComboBox1_SelectedIndexChanged(Me, EventArgs.Empty)
        DataGrid1.DataSource = Nothing
        ' The bindings are cleared before the text is set; otherwise the bound labels would keep
        ' the previous customer's sums.
        Label7.DataBindings.Clear()
        Label8.DataBindings.Clear()
        Label43.DataBindings.Clear()
        Label44.DataBindings.Clear()
        Label7.Text = ""
        Label8.Text = ""
        Label43.Text = ""
        Label44.Text = ""
        Label12.Enabled = False
        Label13.Enabled = False
        Label14.Enabled = False
        Label45.Enabled = False
        ' sendout sets this flag to 1 before closing the connection; it returns to 0 only once the
        ' whole reset has run.
        reinitializingflag = 0
    End Sub
    ''' <summary>
    ''' Ends a session that moved elsewhere: it resets the station, then clears the misc-sales
    ''' amount and its label again.
    ''' </summary>
    Public Sub transferout()
        btnIn.BackColor = System.Drawing.SystemColors.Control
        lblnotifyall.BackColor = System.Drawing.SystemColors.Control
        reinitialize()
        dblitemsamount = 0
        lblMiscSalesAmount.Text = ""
    End Sub
    ''' <summary>
    ''' Rebuilds a paused view of a saved session from the hidden labels that hold the row's values.
    ''' Form1_Load switches it to running when the saved caption is Pause. Counts and amounts come
    ''' through Val, so an empty label gives 0.
    ''' </summary>
    Public Sub transferreload()
        tnumserver = CInt(Val(lbltransaction.Text))
        transactiontype = lbltransactiontype.Text
        dblitemsamount = Val(lblmiscsalesamounttemp.Text)
        ' The "N" format uses the current culture; for example, 1250 shows as "P 1,250.00".
        lblMiscSalesAmount.Text = "P " & Val(lblmiscsalesamounttemp.Text).ToString("N")
        lbl20.Text = ratelow
        Label1.Text = "P " & ratelow & " / Hr"
        If lblrbn.Tag = "rbn20" Then
            Rbn20.Checked = True
        Else
            Rbn25.Checked = True
        End If
        txtnotifyminutes20.Enabled = True
        lblnotify25.Enabled = False
        emplogin = lblemplogin.Text
        btnIn.TabStop = False
        lblcompname.Text = lblcompnametemp.Text
        btnMiscSales.Enabled = True
        dateloginsales = lblin1.Text
        btnIn.Text = lblbtnintemp.Text
        ' The saved caption comes back as is, and the Tag "restore" marks btnIn as restored rather
        ' than freshly started.
        btnIn.Tag = "restore"
        btnCancel.Enabled = False
        dateloginsales = lblin1.Text
        tcounts25 = Val(lbltimecounts25.Text)
        tcounts20 = Val(lbltimecounts20.Text)
        tcountsall = tcounts25 + tcounts20
        Label5.Text = secondstotime(tcounts20)
        Label6.Text = secondstotime(tcounts25)

        btnIn.BackColor = Color.LightPink
        Lblwarning.BackColor = Color.LightPink
        Lblwarning.Text = "Timer Paused"
        btnOut.Enabled = True
        If Val(txtnotifyminutes20.Text) <> 0 Then
            ' Time left is minutes × 60 minus the counted seconds; for example, 30 minutes with
            ' 1500 seconds gives 300 seconds.
            lblnotify20.Text = secondstotime((Val(txtnotifyminutes20.Text) * 60) - tcounts20)
        Else
            lblnotify20.Text = ""
        End If
        If Val(txtnotifyminutes25.Text) <> 0 Then
            lblnotify25.Text = secondstotime((Val(txtnotifyminutes25.Text) * 60) - tcounts25)
        Else
            lblnotify25.Text = ""
        End If
        lbltimeall.Text = secondstotime(tcountsall)

        ' The amount is seconds × hourly rate / 3600; for example, 1800 seconds at a rate of 20
        ' gives 10.
        dblAmount20 = (tcounts20 * ratelow) / 3600
        lblamount20.Text = "P " & dblAmount20.ToString("n")
        dblAmount25 = (tcounts25 * ratehigh) / 3600
        lblamount25.Text = "P " & dblAmount25.ToString("n")
        dblAmountall = dblAmount20 + dblAmount25
        lblamountall.Text = "P " & dblAmountallafterpromo.ToString("n")
        showamounts()
        ' Only a named customer reloads history; a blank name or "unregistered" skips
        ' loadcustomer.
        If ComboBox1.Text <> "" And ComboBox1.Text <> "unregistered" Then
            comboboxtemp = ComboBox1.Text
            loadcustomer()
        End If
        ' Paused time starts counting here. Form1_Load stops it again when the session was
        ' running.
        Timerpausedcountall.Start()
    End Sub
    ''' <summary>
    ''' Pushes every server setting to the client as a prefix joined to its value. BinaryWriter
    ''' length-prefixes each string, so the client reads them one by one in this order. The writer
    ''' is not disposed, because that would close the shared Stream. Unlike the other senders here,
    ''' a failure is shown in a message box.
    ''' </summary>
    Public Sub sendsettings()
        Try
            Dim writer As New BinaryWriter(Stream)
            writer.Write("serverclientip0" & sendeeIp)
            writer.Write("serverclientip1" & clientip(1))
            writer.Write("serverclientip2" & clientip(2))
            writer.Write("servergatewayip" & gatewayIp)
            writer.Write("servernointernet" & nointernetaccess)
            writer.Write("serverlow" & ratelow)
            writer.Write("serverhigh" & ratehigh)
            writer.Write("serversingle" & ratesingle)
            writer.Write("servergraceperiod" & mGracePeriod)
            writer.Write("serverminrental" & minrentalrate)
            writer.Write("serveradminpass" & adminpassword)
            writer.Write("serverownerpass" & ownerpassword)
            writer.Write("serveradminrate" & adminrate)
            writer.Write("serveradmindatabase" & admindatabase)
            writer.Write("serveradminemployees" & adminemployees)
            writer.Write("serveradminrestore" & adminrestore)
            writer.Write("serverfreesession" & adminfreesession)
            writer.Write("serverdesktoplock" & admindesktop)
            writer.Write("serverrebootclient" & rebootclient)
            writer.Write("serverbroadcast" & broadcastPort)
            writer.Write("serverclientaccess" & clientaccesspassword)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' IsSendsystime becomes 1 only after the write returns; reinitialize sets it back to 0.
    ''' </summary>
    Public Sub sendsystime()
        Try
            Dim writer As New BinaryWriter(Stream)
            writer.Write("serversendsystime" & Now)
            IsSendsystime = 1
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends one length-prefixed string. Errors are swallowed, so callers cannot tell whether the
    ''' client got it.
    ''' </summary>
    Public Sub sendtoclient(ByVal message As String)
        Try
            Dim writer As New BinaryWriter(Stream)
            writer.Write(message)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The name and the password go as two separate prefixed strings, in this order.
    ''' </summary>
    Public Sub sendempnametoclients()
        Try
            Dim writer As New BinaryWriter(Stream)
            writer.Write("serverempname" & empnametosend)
            writer.Write("serveremppass" & emppasstosend)
        Catch exp As Exception
        End Try
    End Sub
    Public Sub deleteempnamefromclients()
        Try
            Dim writer As New BinaryWriter(Stream)
            writer.Write("serverdeleteempname" & empnametodelete)
        Catch exp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enables btnOut after a delay of 3 ticks with networking on or 1 tick offline. This happens
    ''' only while the caption is Resume, or while it is Pause with the grace countdown still above
    ''' 0. Any other state stops the timer and resets n without enabling Out.
    ''' </summary>
    Private Sub Timerdelaybtnout_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdelaybtnout.Tick
        n = n + 1
        If btnIn.Text = "Resume" Then
            If networkcontrol = "on" Then
                If n >= 3 Then 'set initial value to 3 at timer enable _click event
                    btnOut.Enabled = True
                    Timerdelaybtnout.Stop()
                    n = 0
                End If
            ElseIf networkcontrol = "off" Then
                If n >= 1 Then 'set initial value to 1 at timer enable _click event
                    btnOut.Enabled = True
                    Timerdelaybtnout.Stop()
                    n = 0
                End If
            End If
        ElseIf btnIn.Text = "Pause" And intGracePeriodCountDown > 0 Then
            If networkcontrol = "on" Then
                If n >= 3 Then 'set initial value to 3 at timer enable _click event
                    btnOut.Enabled = True
                    Timerdelaybtnout.Stop()
                    n = 0
                End If
            ElseIf networkcontrol = "off" Then
                If n >= 1 Then 'set initial value to 1 at timer enable _click event
                    btnOut.Enabled = True
                    Timerdelaybtnout.Stop()
                    n = 0
                End If
            End If
        Else
            Timerdelaybtnout.Stop()
            n = 0
        End If
    End Sub
    ''' <summary>
    ''' Re-enables btnIn once p reaches 3 ticks with networking on, or 1 tick offline.
    ''' </summary>
    Private Sub Timerdelaybtnin_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdelaybtnin.Tick
        p = p + 1
        If networkcontrol = "on" Then
            If p >= 3 Then 'set initial value to 3 at timer enable _click event
                btnIn.Enabled = True
                Timerdelaybtnin.Stop()
                p = 0
            End If
        ElseIf networkcontrol = "off" Then
            If p >= 1 Then 'set initial value to 1 at timer enable _click event
                btnIn.Enabled = True
                Timerdelaybtnin.Stop()
                p = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sends "alcon" on every tick, and the transaction number only on every sixth tick, when j
    ''' reaches 6 and goes back to 0. Unless lbltransaction.Tag is "transfer", it also sends the
    ''' server time, both rate counts, the total and the paused seconds. A failed write is
    ''' swallowed, and the next tick tries again.
    ''' </summary>
    Private Sub Timerkeepconnectionalive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerkeepconnectionalive.Tick
        If networkcontrol = "on" Then
            Try
                Dim writer As New BinaryWriter(Stream)
                j = j + 1
                If j = 6 Then 'else blow datasource fuse
                    writer.Write("tnumserver" & tnumserver)
                    j = 0
                End If
                writer.Write("alcon")
                If lbltransaction.Tag <> "transfer" Then
                    writer.Write("serversendsystime" & Now())
                    writer.Write("totaltime" & tcountsall)
                    writer.Write("tcountslow" & tcounts20)
                    writer.Write("tcountshigh" & tcounts25)
                    writer.Write("totalpause" & pauseds)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub btnOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOut.MouseEnter
        ToolTip1.SetToolTip(btnOut, "click to log out timer")
    End Sub

    Private Sub btnMiscSales_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMiscSales.MouseEnter
        ToolTip1.SetToolTip(btnMiscSales, "click to enter miscellaneous sales")
    End Sub
End Class
