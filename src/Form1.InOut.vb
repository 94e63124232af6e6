' Runs the timed rental of one computer station from the server form. Btnin_Click moves a session
' through In, Pause and Resume at a low rate (Rbn20, counted by Timer1) or a high rate (Rbn25,
' counted by Timer2), keeps one Timer row per session in the database, and sends short text
' messages to the station's client over Stream. Timer1_Tick adds one second per tick to the
' counts, and showamounts turns the counts into amounts and labels. While a session is paused,
' Timerpausedcountall shows the pause time, and a networked resume is finished by
' Timeroktoresume20 or Timeroktoresume25 once the client answers. btnOut_Click hands the bill to
' Timeroktooutpromo or Timeroktooutnopromo, which write Sales, EmpLogin and, for account holders,
' Customer rows, delete the Timer row and reset the form. Counters, flags and the button caption
' are shared form state, and the caption is what tells Btnin_Click which step comes next.
Imports System.Data.OleDb
Imports System.IO
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Timer in out"
    ''' <summary>
    ''' Dispatches on btnIn.Text and the checked rate: "In" starts a session, "Pause" stops the
    ''' counting timer and "Resume" restarts it, and each step updates the Timer row found by its
    ''' TextTNUM. The resume-wait timers call this method again with the timer as sender, so every
    ''' check before the Try runs a second time on that call.
    ''' </summary>
    Public Sub Btnin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIn.Click
        ' The grace period is reset only when the caption is In, and it is counted in timer ticks
        ' that Timer1_Tick takes off one at a time. With mGracePeriod at 5 it starts at 300, and
        ' until it reaches zero Pause is ignored and nothing is charged.
        If btnIn.Text = "In" Then
            intGracePeriodCountDown = mGracePeriod * 60
        End If
        ' The station number is read from the end of lblcompname: the last three characters if
        ' numeric, else the last two, else the last one. "Computer 105" gives 105, and "Computer
        ' 7" gives 7 from " 7". The label must be at least three characters long and end in a
        ' digit, because this runs outside the Try and Substring or Int would throw otherwise.
        Dim s As Int32
        If IsNumeric(lblcompname.Text.Substring(lblcompname.Text.Length - 3, 3)) Then
            s = Int(lblcompname.Text.Substring(lblcompname.Text.Length - 3, 3))
        ElseIf IsNumeric(lblcompname.Text.Substring(lblcompname.Text.Length - 2, 2)) Then
            s = Int(lblcompname.Text.Substring(lblcompname.Text.Length - 2, 2))
        Else
            s = Int(lblcompname.Text.Substring(lblcompname.Text.Length - 1, 1))
        End If
        ' For station number 101 the method returns here, before any message or state change
        ' except the grace period reset above.
        If s = 101 Then
            Exit Sub
        End If
        ' Whenever the station's client is connected, its clock is sent before any check below can
        ' exit. Each BinaryWriter.Write of a string sends one length-prefixed string, so the
        ' client gets one message per call. A failed write is ignored.
        If networkcontrol = "on" And connectionflag(s) = 1 Then
            Try
                Dim Writer As New BinaryWriter(Stream)
                Writer.Write("serversendsystime" & Now)
            Catch ex As Exception
            End Try
        End If
        ' A rate must be chosen before an unpaid session starts. The In branches disable
        ' btnCancel, so this check no longer applies once a session is running.
        If btnCancel.Enabled = True And freesessionflag = 0 Then
            If Rbn20.Checked = False And Rbn25.Checked = False Then
                MsgBox("Please choose a Rate first.", MsgBoxStyle.OKOnly, Me.AccessibleName)
                Exit Sub
            End If
        End If
        ' A free session is forced onto the low rate; showamounts then charges it nothing.
        If freesessionflag = 1 Then
            Rbn20.Checked = True
        End If
        If IsSendsystime = 0 Then
            Label24.Select()
            Label24.Focus()
        End If
        btnIn.TabStop = False
        ' A pending rate message from a connected client blocks every step, including Pause and
        ' Resume, as long as clientratemessage is not empty.
        If clientratemessage <> String.Empty And connectionflag(s) = 1 Then
            MsgBox(clientratemessage, MsgBoxStyle.Exclamation, Me.AccessibleName)
            Exit Sub
        End If
        Try
            ' Both buttons are disabled and the two delay timers started before any branch runs,
            ' including the branches that exit early.
            btnIn.Enabled = False
            btnOut.Enabled = False
            Timerdelaybtnin.Start()
            Timerdelaybtnout.Start()
            ' Start at the low rate. lbltransaction.Tag becomes "none" and is stored as the
            ' TransferTag of the new row.
            If btnIn.Text = "In" And Rbn20.Checked = True Then
                lbltransaction.Tag = "none"
                If clientreinitializingflag = 1 Then
                    MsgBox("Reinitializing Server-Client connection. Please wait.", MsgBoxStyle.OKOnly, Me.AccessibleName)
                    Exit Sub
                End If
                ' Without networking the session starts whatever connectionflag holds. With
                ' networking on, a disconnected station is refused and notconnectedinflag is
                ' cleared.
                If networkcontrol = "on" And connectionflag(s) = 0 Then
                    MsgBox("Computer " & s & " is not connected.", MsgBoxStyle.OKOnly, Me.AccessibleName)
                    notconnectedinflag = 0
                    Exit Sub
                End If
                ' Rows are matched on "Computer " plus the number, while the insert below stores
                ' lblcompname.Text, so the two agree only when the label has that form.
                Dim compname1 As String = "Computer " & s

                'to make sure no other row has the same timer name
                Dim conntimertime00 As New OleDbConnection(myconnectionstringtime)
                Dim dataadaptime00 As New OleDbDataAdapter()

                conntimertime00.Open()
                Dim Dataset002 As New DataSet
                Dim fillcmd As New OleDbCommand("Select * from Timer where ComputerName = '" & compname1 & "'", conntimertime00)

                dataadaptime00.SelectCommand = fillcmd
                Dataset002.Clear()
                dataadaptime00.Fill(Dataset002, "Timer")

                ' Exactly one leftover row for this computer is deleted, then the form closes and
                ' End stops the process, so this session never starts. With no rows, or with two
                ' or more, nothing is deleted and the start goes on.
                If Me.BindingContext(Dataset002, "Timer").Count = 1 Then
                    dataadaptime00.Dispose()
                    Dataset002.Dispose()
                    fillcmd.Dispose()
                    MsgBox("in")
                    Dim cmddeleterow01 As New OleDbCommand("DELETE FROM Timer where ComputerName = '" & compname1 & "'", conntimertime00)
                    cmddeleterow01.ExecuteNonQuery()
                    cmddeleterow01.Dispose()
                    conntimertime00.Close()
                    MsgBox("Previous record of " & compname1 & " found and deleted. Please restart this program.", MsgBoxStyle.OKOnly, Me.AccessibleName)
                    Me.Close()
                    End
                End If
                dataadaptime00.Dispose()
                Dataset002.Dispose()
                fillcmd.Dispose()
                conntimertime00.Close()

                ' inflag marks this station as in use; Timeroktooutnopromo clears it at logout and
                ' sets outflag.
                inflag(s) = "in"

                Dim conntimertime02 As New OleDbConnection(myconnectionstringtime)

                conntimertime02.Open()
                ' The transaction number is the client's number when one was sent, otherwise the
                ' one after inttnummax. With inttnummax at 41 and no client number, the session
                ' gets 42. A client number of 57 is used as it is and raises inttnummax to 57,
                ' while 30 is used but leaves inttnummax at 41.
                If tnumserverfromclient <> 0 Then
                    lbltransaction.Text = tnumserverfromclient
                    tnumserver = tnumserverfromclient
                    If tnumserver > inttnummax Then
                        inttnummax = tnumserver
                    End If
                Else
                    inttnummax = inttnummax + 1
                    lbltransaction.Text = inttnummax
                    tnumserver = inttnummax
                End If
                ' When notconnectedinflag is 1, the start is logged to EmpLogin as made without a
                ' client connection, and the flag is cleared so the next start is not logged the
                ' same way.
                If notconnectedinflag = 1 Then
                    getcomputernumber()
                    notconnectedinflag = 0
                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1
                    Dim logtext As String = employname & " - timer " & computernumber & " log in not connected to client : TNUM = " & lbltransaction.Text
                    ' The log row uses one moment for both in and out, plus the next
                    ' intEmpLogEntryNumber. Only the text goes in as a parameter.
                    Dim cmdinsert002 As New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" & Now & "','" & Now.ToShortTimeString & "','" & Now & "','" & Now.ToShortTimeString & "','" & intEmpLogEntryNumber & "')", conntimertime02)
                    cmdinsert002.Parameters.AddWithValue("?", logtext)
                    cmdinsert002.ExecuteNonQuery()
                    cmdinsert002.Dispose()
                End If


                ' Reconnect codes 21 and 31 keep the earlier start time in dateloginsales and do
                ' not send the clock again. Any other value starts the session now, and that start
                ' time drives the pause arithmetic and the Sales DateIn.
                If clientreconnect <> 21 And clientreconnect <> 31 Then
                    dateloginsales = Now

                    If networkcontrol = "on" And connectionflag(s) = 1 Then
                        Try
                            Dim Writer As New BinaryWriter(Stream)
                            Writer.Write("serversendsystime" & Now)
                        Catch ex As Exception
                        End Try
                    End If
                End If
                ' Low-rate counting begins. Cancel is disabled and the high-rate choice is locked
                ' until the session is paused.
                Timer1.Start()
                btnMiscSales.Enabled = True
                btnCancel.Enabled = False
                Rbn25.Enabled = False
                lbl25.Enabled = False
                lblin1.Text = dateloginsales
                btnIn.Text = "Pause"
                btnIn.BackColor = Color.CornflowerBlue
                Lblwarning.BackColor = btnIn.BackColor
                Lblwarning.Text = "Open Time"
                lblrbn.Tag = "rbn20"
                ' The rate message is sent only on a fresh start, never for reconnect codes 21 or
                ' 31.
                If networkcontrol = "on" And connectionflag(s) = 1 And clientreconnect <> 21 And clientreconnect <> 31 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        ' The low-rate message is sent only when no single rate is set but a low
                        ' or high rate is. In every other case, including all three rates being
                        ' zero, the single-rate message is sent. A failed write is ignored.
                        If ratesingle = 0 And (ratelow <> 0 Or ratehigh <> 0) Then
                            Writer.Write("inratelow" & tnumserver)
                        Else
                            Writer.Write("inratesingle" & tnumserver)
                        End If
                    Catch ex As Exception
                    End Try
                End If
                ' An empty transaction type becomes PCRental. The value stays in transactiontype
                ' and is written to Sales at logout.
                If transactiontype = String.Empty Then transactiontype = "PCRental"
                ' The new row holds the state the form has just taken, and both DateIn and
                ' DatePaused hold the start time. tnum and TextTNUM both get the transaction
                ' number, and every later update and the logout delete find the row by TextTNUM.
                Dim cmdinsert11 As New OleDbCommand("INSERT INTO Timer(TransferTag,EmpName,tnum,TextTNUM,TransactionType,ComputerName,RadioState,BtnInState,DatePaused,DateIn) VALUES ('" & lbltransaction.Tag & "',?,'" & Val(lbltransaction.Text) & "','" & Val(lbltransaction.Text) & "',?,'" & lblcompname.Text & "','rbn20','Pause','" & dateloginsales & "','" & dateloginsales & "')", conntimertime02)
                cmdinsert11.Parameters.AddWithValue("?", employname & "")
                cmdinsert11.Parameters.AddWithValue("?", transactiontype)
                cmdinsert11.ExecuteNonQuery()
                cmdinsert11.Dispose()
                conntimertime02.Close()

                ' Reconnect 21 brings the row just inserted up to the counts already held, sets
                ' clientreconnect to 1, sends the number back as "tnumserver" and returns.
                If clientreconnect = 21 Then
                    clientreconnect = 1
                    Dim conntimertime03 As New OleDbConnection(myconnectionstringtime)
                    conntimertime03.Open()
                    Dim cmdupdate03 As New OleDbCommand("Update Timer Set BtnInState = '" & btnIn.Text & "', TimeCounts20 = '" & tcounts20 & "',TimeCounts25 = '" & tcounts25 & "',RadioState = 'rbn20',DatePaused = '" & Now & "',TotalTime = '" & tcountsall & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime03)
                    cmdupdate03.ExecuteNonQuery()
                    conntimertime03.Close()
                    cmdupdate03.Dispose()
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("tnumserver" & tnumserver)
                    Catch ex As Exception
                    End Try
                    Exit Sub
                End If
                ' Reconnect 31 also sends the number and updates the row, but clears
                ' clientreconnect to 0. If nothing has been counted yet, DatePaused is set to the
                ' kept start time instead of now.
                If clientreconnect = 31 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("tnumserver" & tnumserver)
                    Catch ex As Exception
                    End Try
                    clientreconnect = 0
                    Dim conntimertime03 As New OleDbConnection(myconnectionstringtime)
                    conntimertime03.Open()
                    If tcountsall = 0 Then
                        Dim cmdupdate03 As New OleDbCommand("Update Timer Set BtnInState = '" & btnIn.Text & "', TimeCounts20 = '" & tcounts20 & "',TimeCounts25 = '" & tcounts25 & "',RadioState = 'rbn20',DatePaused = '" & dateloginsales & "',TotalTime = '" & tcountsall & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime03)
                        cmdupdate03.ExecuteNonQuery()
                        conntimertime03.Close()
                        cmdupdate03.Dispose()
                    Else
                        Dim cmdupdate03 As New OleDbCommand("Update Timer Set BtnInState = '" & btnIn.Text & "', TimeCounts20 = '" & tcounts20 & "',TimeCounts25 = '" & tcounts25 & "',RadioState = 'rbn20',DatePaused = '" & Now & "',TotalTime = '" & tcountsall & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime03)
                        cmdupdate03.ExecuteNonQuery()
                        conntimertime03.Close()
                        cmdupdate03.Dispose()
                    End If
                End If
            ElseIf btnIn.Text = "Pause" And Rbn20.Checked = True Then
                ' Pause at the low rate. tnumserver is refreshed from the label so the pause
                ' message names this session.
                tnumserver = Val(lbltransaction.Text)
                ' While the grace period runs, Pause does nothing and the counting timer keeps
                ' going.
                If intGracePeriodCountDown > 0 Then
                    Exit Sub
                End If
                ' Both pause modes send the same totals in seconds, then a mode word that carries
                ' the transaction number. A pausestrict value other than 0 or 1 sends nothing.
                If networkcontrol = "on" And pausestrict = 1 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("totaltime" & tcountsall)
                        Writer.Write("tcountslow" & tcounts20)
                        Writer.Write("tcountshigh" & tcounts25)
                        Writer.Write("totalpause" & pauseds)
                        Writer.Write("pausestrict" & tnumserver)
                    Catch ex As Exception
                    End Try
                ElseIf networkcontrol = "on" And pausestrict = 0 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("totaltime" & tcountsall)
                        Writer.Write("tcountslow" & tcounts20)
                        Writer.Write("tcountshigh" & tcounts25)
                        Writer.Write("totalpause" & pauseds)
                        Writer.Write("pauselenient" & tnumserver)
                    Catch ex As Exception
                    End Try
                End If
                ' The pause display starts and counting stops. The other rate's button becomes
                ' usable, so the rate can be changed only while paused, and the resume branch that
                ' runs is chosen by whichever rate is checked at that moment.
                Timerpausedcountall.Start()
                Timer1.Stop()
                ' The change-rate menu stays off until Timer1_Tick turns it back on at the next
                ' counted second.
                mnuchangerate.Enabled = False
                Rbn25.Enabled = True
                lbl25.Enabled = True
                btnIn.Text = "Resume"
                btnIn.BackColor = Color.LightPink
                Lblwarning.BackColor = btnIn.BackColor
                Lblwarning.Text = "Timer Paused"
                lblrbn.Tag = "rbn20"
                Dim conntimertime06 As New OleDbConnection(myconnectionstringtime)
                conntimertime06.Open()
                ' The row records both counts, the Resume caption, the radio state and the pause
                ' moment in DatePaused.
                Dim cmdupdate06 As New OleDbCommand("Update Timer Set " & _
                                                        "BtnInState = '" & btnIn.Text & "', " & _
                                                        "TimeCounts20 = '" & tcounts20 & "'," & _
                                                        "TimeCounts25 = '" & tcounts25 & "'," & _
                                                        "RadioState = '" & lblrbn.Tag & "'," & _
                                                        "DatePaused = '" & Now & "'," & _
                                                        "TotalTime = '" & tcountsall & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime06)
                cmdupdate06.ExecuteNonQuery()
                conntimertime06.Close()
                cmdupdate06.Dispose()
            ElseIf btnIn.Text = "Resume" And Rbn20.Checked = True Then
                If lblcompname.Text = "Computer 101" Then
                    btnOut.Enabled = True
                    Exit Sub
                End If
                ' A networked resume is refused while the client is disconnected. Clearing
                ' notconnectedresumeflag makes the next attempt ask the client again.
                If connectionflag(s) = 0 And networkcontrol = "on" Then
                    MsgBox("Computer " & s & " is not connected.", MsgBoxStyle.OKOnly, Me.AccessibleName)
                    notconnectedresumeflag = 0
                    Exit Sub
                End If
                ' A networked resume does not continue here. It asks the client to confirm the
                ' connection, starts Timeroktoresume20 and exits. The lines below run when
                ' networking is off, the write throws, or Timeroktoresume20 calls this again
                ' after the client's reply (or after none came).
                If networkcontrol = "on" And oktoresumeflag = 0 And notconnectedresumeflag = 0 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("checkresumeconnection")
                        Timeroktoresume20.Start()
                        Exit Sub
                    Catch ex As Exception
                    End Try
                End If
                If lblcompname.Text = "Computer 101" Then
                    Exit Sub
                End If
                ' Pause display stops and Timernotify20 starts. pauseds is fixed at the pause so
                ' far: a session begun 1800 seconds ago with 1500 seconds counted gives 300.
                Timerpausedcountall.Stop()
                Timernotify20.Start()
                pauseds = Now.Subtract(dateloginsales).TotalSeconds - tcountsall
                ' Label5 is refreshed at once, without waiting for the next tick.
                Label5.Text = secondstotime(tcounts20)
                Rbn25.Enabled = False
                lbl25.Enabled = False
                btnIn.Text = "Pause"
                btnIn.BackColor = Color.CornflowerBlue
                Lblwarning.BackColor = btnIn.BackColor
                Lblwarning.Text = "Open Time"
                lblrbn.Tag = "rbn20"
                'TABLE
                Dim conntimertime05 As New OleDbConnection(myconnectionstringtime)
                conntimertime05.Open()
                ' A low-rate resume writes only TimeCounts20, and TimeCounts25 keeps its stored
                ' value.
                Dim cmdupdate05 As New OleDbCommand("Update Timer Set " & _
                                                    "DatePaused = '" & Now & "'," & _
                                                    "BtnInState = '" & btnIn.Text & "', " & _
                                                    "TimeCounts20 = '" & tcounts20 & "'," & _
                                                    "RadioState = '" & lblrbn.Tag & "', " & _
                                                    "TotalTime = '" & tcountsall & "' " & _
                                                    "where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime05)
                cmdupdate05.ExecuteNonQuery()


                ' A resume that went ahead without the client's reply is logged on the same
                ' connection before it closes.
                If notconnectedresumeflag = 1 Then
                    getcomputernumber()
                    notconnectedresumeflag = 0
                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1
                    Dim logtext As String = employname & " - timer " & computernumber & " resume not connected to client : TNUM = " & lbltransaction.Text
                    Dim cmdinsert002 As New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" & Now & "','" & Now.ToShortTimeString & "','" & Now & "','" & Now.ToShortTimeString & "','" & intEmpLogEntryNumber & "')", conntimertime05)
                    cmdinsert002.Parameters.AddWithValue("?", logtext)
                    cmdinsert002.ExecuteNonQuery()
                    cmdinsert002.Dispose()
                End If


                conntimertime05.Close()
                cmdupdate05.Dispose()
                ' Counting restarts only after the row update and any log row are written.
                Timer1.Start()
            ElseIf btnIn.Text = "In" And Rbn25.Checked = True Then
                ' The high-rate start repeats the low-rate start, with Timer2, RadioState 'rbn25'
                ' and reconnect code 51 in place of 31.
                lbltransaction.Tag = "none"
                If clientreinitializingflag = 1 Then
                    MsgBox("Reinitializing Server-Client connection. Please wait.", MsgBoxStyle.OKOnly, Me.AccessibleName)
                    Exit Sub
                End If
                If networkcontrol = "on" And connectionflag(s) = 0 Then
                    MsgBox("Computer " & s & " is not connected.", MsgBoxStyle.OKOnly, Me.AccessibleName)
                    notconnectedinflag = 0
                    Exit Sub
                End If

                Dim compname2 As String = "Computer " & s

                Dim conntimertime00 As New OleDbConnection(myconnectionstringtime)
                Dim dataadaptime00 As New OleDbDataAdapter()


                conntimertime00.Open()

                Dim Dataset002 As New DataSet
                Dim fillcmd As New OleDbCommand("Select * from Timer where ComputerName = '" & compname2 & "'", conntimertime00)

                dataadaptime00.SelectCommand = fillcmd

                Dataset002.Clear()
                dataadaptime00.Fill(Dataset002, "Timer")

                If Me.BindingContext(Dataset002, "Timer").Count = 1 Then
                    dataadaptime00.Dispose()
                    Dataset002.Dispose()
                    fillcmd.Dispose()
                    Dim cmddeleterow01 As New OleDbCommand("DELETE FROM Timer where ComputerName = '" & compname2 & "'", conntimertime00)
                    cmddeleterow01.ExecuteNonQuery()
                    cmddeleterow01.Dispose()
                    conntimertime00.Close()
                    MsgBox("Previous record of " & compname2 & " found and deleted. Please restart this program.", MsgBoxStyle.OKOnly, Me.AccessibleName)
                    Me.Close()
                    End
                End If
                dataadaptime00.Dispose()
                Dataset002.Dispose()
                fillcmd.Dispose()
                conntimertime00.Close()

                inflag(s) = "in"

                Dim conntimertime02 As New OleDbConnection(myconnectionstringtime)


                conntimertime02.Open()
                If tnumserverfromclient <> 0 Then
                    lbltransaction.Text = tnumserverfromclient
                    tnumserver = tnumserverfromclient
                    If tnumserver > inttnummax Then
                        inttnummax = tnumserver
                    End If
                Else
                    inttnummax = inttnummax + 1
                    lbltransaction.Text = inttnummax
                    tnumserver = inttnummax
                End If
                If notconnectedinflag = 1 Then
                    getcomputernumber()
                    notconnectedinflag = 0
                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1
                    Dim logtext As String = employname & " - timer " & computernumber & " log in not connected to client : TNUM = " & lbltransaction.Text
                    Dim cmdinsert002 As New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" & Now & "','" & Now.ToShortTimeString & "','" & Now & "','" & Now.ToShortTimeString & "','" & intEmpLogEntryNumber & "')", conntimertime02)
                    cmdinsert002.Parameters.AddWithValue("?", logtext)
                    cmdinsert002.ExecuteNonQuery()
                    cmdinsert002.Dispose()
                End If


                ' Here the codes that keep the earlier start time are 21 and 51.
                If clientreconnect <> 21 And clientreconnect <> 51 Then
                    dateloginsales = Now
                    If networkcontrol = "on" And connectionflag(s) = 1 Then
                        Try
                            Dim Writer As New BinaryWriter(Stream)
                            Writer.Write("serversendsystime" & Now)
                        Catch ex As Exception
                        End Try
                    End If
                End If
                ' Timer2 counts into tcounts25, and the low-rate choice is locked until the
                ' session is paused.
                Timer2.Start()

                btnMiscSales.Enabled = True
                btnCancel.Enabled = False
                Rbn20.Enabled = False
                lbl20.Enabled = False
                lblin1.Text = dateloginsales
                btnIn.Text = "Pause"
                btnIn.BackColor = Color.CornflowerBlue
                Lblwarning.Text = "Open Time"
                Lblwarning.BackColor = btnIn.BackColor
                lblrbn.Tag = "rbn25"

                If networkcontrol = "on" And connectionflag(s) = 1 And clientreconnect <> 21 And clientreconnect <> 51 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        ' Both branches send the high-rate message, whatever the single-rate
                        ' setting is. A failed write is ignored.
                        If ratesingle <> 0 Then
                            Writer.Write("inratehigh" & tnumserver)
                        Else
                            Writer.Write("inratehigh" & tnumserver)
                        End If
                    Catch ex As Exception
                    End Try
                End If
                If transactiontype = String.Empty Then transactiontype = "PCRental"
                Dim cmdinsert11 As New OleDbCommand("INSERT INTO Timer(TransferTag,EmpName,tnum,TextTNUM,TransactionType,ComputerName,RadioState,BtnInState,DatePaused,DateIn) VALUES ('" & lbltransaction.Tag & "',?,'" & Val(lbltransaction.Text) & "','" & Val(lbltransaction.Text) & "',?,'" & lblcompname.Text & "','rbn25','Pause','" & dateloginsales & "','" & dateloginsales & "')", conntimertime02)
                cmdinsert11.Parameters.AddWithValue("?", employname & "")
                cmdinsert11.Parameters.AddWithValue("?", transactiontype)

                cmdinsert11.ExecuteNonQuery()
                cmdinsert11.Dispose()

                conntimertime02.Close()
                ' Reconnect 21 is handled as in the low-rate start, except that RadioState is
                ' written as 'rbn25'.
                If clientreconnect = 21 Then
                    clientreconnect = 1
                    Dim conntimertime03 As New OleDbConnection(myconnectionstringtime)
                    conntimertime03.Open()
                    Dim cmdupdate03 As New OleDbCommand("Update Timer Set BtnInState = '" & btnIn.Text & "', TimeCounts20 = '" & tcounts20 & "',TimeCounts25 = '" & tcounts25 & "',RadioState = 'rbn25',DatePaused = '" & Now & "',TotalTime = '" & tcountsall & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime03)
                    cmdupdate03.ExecuteNonQuery()
                    conntimertime03.Close()
                    cmdupdate03.Dispose()

                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("tnumserver" & tnumserver)
                    Catch ex As Exception
                    End Try
                    Exit Sub
                End If
                ' Reconnect 51 matches code 31 of the low-rate start and leaves clientreconnect at
                ' 0.
                If clientreconnect = 51 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("tnumserver" & tnumserver)
                    Catch ex As Exception
                    End Try
                    clientreconnect = 0
                    Dim conntimertime03 As New OleDbConnection(myconnectionstringtime)
                    conntimertime03.Open()
                    If tcountsall = 0 Then
                        Dim cmdupdate03 As New OleDbCommand("Update Timer Set BtnInState = '" & btnIn.Text & "', TimeCounts20 = '" & tcounts20 & "',TimeCounts25 = '" & tcounts25 & "',RadioState = 'rbn25',DatePaused = '" & dateloginsales & "',TotalTime = '" & tcountsall & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime03)
                        cmdupdate03.ExecuteNonQuery()
                        conntimertime03.Close()
                        cmdupdate03.Dispose()
                    Else
                        Dim cmdupdate03 As New OleDbCommand("Update Timer Set BtnInState = '" & btnIn.Text & "', TimeCounts20 = '" & tcounts20 & "',TimeCounts25 = '" & tcounts25 & "',RadioState = 'rbn25',DatePaused = '" & Now & "',TotalTime = '" & tcountsall & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime03)
                        cmdupdate03.ExecuteNonQuery()
                        conntimertime03.Close()
                        cmdupdate03.Dispose()
                    End If
                End If

            ElseIf btnIn.Text = "Pause" And Rbn25.Checked = True Then
                ' The high-rate pause is the same as the low-rate pause, except that it stops
                ' Timer2 and frees the low-rate choice.
                tnumserver = Val(lbltransaction.Text)
                If intGracePeriodCountDown > 0 Then
                    Exit Sub
                End If
                If networkcontrol = "on" And pausestrict = 1 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("totaltime" & tcountsall)
                        Writer.Write("tcountslow" & tcounts20)
                        Writer.Write("tcountshigh" & tcounts25)
                        Writer.Write("totalpause" & pauseds)
                        Writer.Write("pausestrict" & tnumserver)
                    Catch ex As Exception
                    End Try
                ElseIf networkcontrol = "on" And pausestrict = 0 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("totaltime" & tcountsall)
                        Writer.Write("tcountslow" & tcounts20)
                        Writer.Write("tcountshigh" & tcounts25)
                        Writer.Write("totalpause" & pauseds)
                        Writer.Write("pauselenient" & tnumserver)
                    Catch ex As Exception
                    End Try
                End If
                Timerpausedcountall.Start()
                Timer2.Stop()
                mnuchangerate.Enabled = False
                Rbn20.Enabled = True
                lbl20.Enabled = True
                btnIn.Text = "Resume"
                btnIn.BackColor = Color.LightPink
                Lblwarning.BackColor = btnIn.BackColor
                Lblwarning.Text = "Timer Paused"
                lblrbn.Tag = "rbn25"

                Dim conntimertime06 As New OleDbConnection(myconnectionstringtime)
                conntimertime06.Open()
                Dim cmdupdate06 As New OleDbCommand("Update Timer Set " & _
                                                        "BtnInState = '" & btnIn.Text & "'," & _
                                                        "TimeCounts20 = '" & tcounts20 & "'," & _
                                                        "TimeCounts25 = '" & tcounts25 & "'," & _
                                                        "RadioState = '" & lblrbn.Tag & "'," & _
                                                        "DatePaused = '" & Now & "'," & _
                                                        "TotalTime = '" & tcountsall & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime06)
                cmdupdate06.ExecuteNonQuery()
                conntimertime06.Close()
                cmdupdate06.Dispose()

            ElseIf btnIn.Text = "Resume" And Rbn25.Checked = True Then
                If lblcompname.Text = "Computer 101" Then
                    btnOut.Enabled = True
                    Exit Sub
                End If
                ' As in the low-rate resume, a disconnected station is refused and the flag is
                ' cleared for the next attempt.
                If connectionflag(s) = 0 And networkcontrol = "on" Then
                    MsgBox("Computer " & s & " is not connected.", MsgBoxStyle.OKOnly, Me.AccessibleName)
                    notconnectedresumeflag = 0
                    Exit Sub
                End If

                ' A networked resume waits for the client through Timeroktoresume25 and exits. The
                ' code below runs without networking, after a failed write, or when
                ' Timeroktoresume25 calls this again after the client's reply (or after none came).
                If networkcontrol = "on" And oktoresumeflag = 0 And notconnectedresumeflag = 0 Then
                    Try
                        Dim Writer As New BinaryWriter(Stream)
                        Writer.Write("checkresumeconnection")
                        Timeroktoresume25.Start()
                        Exit Sub
                    Catch ex As Exception
                    End Try
                End If
                If lblcompname.Text = "Computer 101" Then
                    Exit Sub
                End If
                ' A high-rate resume restarts Timer2 and Timernotify25 and writes only
                ' TimeCounts25. The command is built before the connection opens, which is allowed
                ' because nothing runs until ExecuteNonQuery.
                Timerpausedcountall.Stop()
                Timernotify25.Start()
                pauseds = Now.Subtract(dateloginsales).TotalSeconds - tcountsall
                Rbn20.Enabled = False
                lbl20.Enabled = False
                btnIn.Text = "Pause"
                btnIn.BackColor = Color.CornflowerBlue
                Lblwarning.BackColor = btnIn.BackColor
                Lblwarning.Text = "Open Time"
                lblrbn.Tag = "rbn25"
                'TABLE
                Dim conntimertime05 As New OleDbConnection(myconnectionstringtime)
                Dim cmdupdate05 As New OleDbCommand("Update Timer Set " & _
                                                    "DatePaused = '" & Now & "'," & _
                                                    "BtnInState = '" & btnIn.Text & "'," & _
                                                    "TimeCounts25 = '" & tcounts25 & "'," & _
                                                    "RadioState = '" & lblrbn.Tag & "'," & _
                                                    "TotalTime = '" & tcountsall & "' " & _
                                                    "where TextTNUM = '" & Val(lbltransaction.Text) & "'", conntimertime05)
                conntimertime05.Open()
                cmdupdate05.ExecuteNonQuery()

                ' This logs a resume that went ahead without the client's reply, as the low-rate
                ' branch does.
                If notconnectedresumeflag = 1 Then
                    getcomputernumber()
                    notconnectedresumeflag = 0
                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1
                    Dim logtext As String = employname & " - timer " & computernumber & " resume not connected to client : TNUM = " & lbltransaction.Text
                    Dim cmdinsert002 As New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" & Now & "','" & Now.ToShortTimeString & "','" & Now & "','" & Now.ToShortTimeString & "','" & intEmpLogEntryNumber & "')", conntimertime05)
                    cmdinsert002.Parameters.AddWithValue("?", logtext)
                    cmdinsert002.ExecuteNonQuery()
                    cmdinsert002.Dispose()
                End If

                conntimertime05.Close()

                cmdupdate05.Dispose()
                Timer2.Start()
            End If
        Catch ex As Exception
            ' Any exception inside the Try runs compactdb3, shows the full exception text, then
            ' closes the form and ends the process, so no step is retried.
            compactdb3()
            MsgBox(ex.ToString)
            MsgBox("Please reinstall program if error persists.", MsgBoxStyle.Critical, Me.AccessibleName)
            Me.Close()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Sets computernumber to this computer's number, read from the end of lblcompname as
    ''' Btnin_Click reads it.
    ''' </summary>
    Private Sub getcomputernumber()
        ' This uses the same three-, two- and one-character test as Btnin_Click, and has the same
        ' need for a name that ends in a digit.
        If IsNumeric(lblcompname.Text.Substring(lblcompname.Text.Length - 3, 3)) Then
            computernumber = Int(lblcompname.Text.Substring(lblcompname.Text.Length - 3, 3))
        ElseIf IsNumeric(lblcompname.Text.Substring(lblcompname.Text.Length - 2, 2)) Then
            computernumber = Int(lblcompname.Text.Substring(lblcompname.Text.Length - 2, 2))
        Else
            computernumber = Int(lblcompname.Text.Substring(lblcompname.Text.Length - 1, 1))
        End If
    End Sub

    ''' <summary>
    ''' Seconds as "HH:MM:SS"; hours go past 24 and a negative value gets a leading "-". The whole
    ''' seconds are taken with Int, so callers pass n + 0.5 to round: 3725.5 gives "01:02:05".
    ''' </summary>
    Private Function secondstotime(ByVal seconds As Double) As String
        ' Int rounds down, so a negative input moves a full second further from zero: -0.5 becomes
        ' -1 and prints "-00:00:01".
        Dim t As Double = Int(seconds)
        Dim sign As String = ""
        If t < 0 Then
            sign = "-"
            t = -t
        End If
        ' Hours are not wrapped, and above 99 the "00" format prints more digits, so 360000
        ' seconds gives "100:00:00".
        Return sign & Format(Int(t / 3600), "00") & ":" & Format(Int(t / 60) Mod 60, "00") & ":" & Format(t Mod 60, "00")
    End Function

    ''' <summary>
    ''' Seconds since midnight of that time.
    ''' </summary>
    Private Function timetoseconds(ByVal t As Date) As Double
        ' The date part is dropped, so 02:30 on any day gives 9000.
        Return t.TimeOfDay.TotalSeconds
    End Function

    ''' <summary>
    ''' One second of a running session: Timer1 counts the low rate and Timer2 the high rate, and
    ''' the grace period counts down.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick, Timer2.Tick
        ' The counter that grows is chosen by the timer that ticked, so the rate in force is
        ' whichever of Timer1 or Timer2 is running.
        If sender Is Timer1 Then
            tcounts20 = tcounts20 + 1
        Else
            tcounts25 = tcounts25 + 1
        End If
        ' tcountsall is always the sum of the two counts and is never counted on its own, so it
        ' holds counted seconds only and leaves out paused time.
        tcountsall = tcounts20 + tcounts25
        ' The countdown stops at zero. From then on Pause is accepted and charges apply.
        If intGracePeriodCountDown > 0 Then
            intGracePeriodCountDown = intGracePeriodCountDown - 1
        End If
        mnuchangerate.Enabled = True
        showamounts()
    End Sub

    ''' <summary>
    ''' The amounts and time labels of the seconds counted. While the grace period counts down
    ''' nothing is charged; after it the amount is at least the minimum rental. A customer with an
    ''' account (btnSubmit "tagged") gets the amount after promo from Timerpromo; anyone else pays
    ''' the whole amount.
    ''' </summary>
    Private Sub showamounts()
        ' Rates are per hour and counts are in seconds, so 5400 seconds at a low rate of 20 gives
        ' 30.00.
        dblAmount20 = (tcounts20 * ratelow) / 3600
        dblAmount25 = (tcounts25 * ratehigh) / 3600
        dblAmountall = dblAmount20 + dblAmount25
        ' The minimum applies to the sum, not to each rate, and the per-rate labels below show the
        ' amounts before it. With minrentalrate at 10 and a sum of 3, the total becomes 10.
        If dblAmountall < minrentalrate Then
            dblAmountall = minrentalrate
        End If
        ' A grace period or a free session overrides the minimum and makes the total 0.
        If intGracePeriodCountDown > 0 Or freesessionflag = 1 Then
            dblAmountall = 0
        End If
        ' For an account customer the after-promo amount is not touched here, so lblamountall and
        ' the big label show that stored value rather than the total just computed.
        If btnSubmit.Tag <> "tagged" Then
            dblAmountallafterpromo = dblAmountall
        End If

        Label5.Text = secondstotime(tcounts20)
        Label6.Text = secondstotime(tcounts25)
        lbltimeall.Text = secondstotime(tcountsall)
        lblamount20.Text = "P " & dblAmount20.ToString("n")
        lblamount25.Text = "P " & dblAmount25.ToString("n")
        lblamountall.Text = "P " & dblAmountallafterpromo.ToString("n")
        ' Grace takes priority over a free session, and both show words instead of an amount.
        If intGracePeriodCountDown > 0 Then
            lblamountbig.Text = "Grace Period"
        ElseIf freesessionflag = 1 Then
            lblamountbig.Text = "Free Session"
        Else
            lblamountbig.Text = "P " & dblAmountallafterpromo.ToString("n")
        End If
        ' mnuPauseAll and the transfer read "Grace Period" from the Tag.
        lblamountbig.Tag = lblamountbig.Text
        lblamountview.Text = lblamountbig.Text
    End Sub

    ''' <summary>
    ''' Pause time: the wall-clock seconds since the start less the seconds counted.
    ''' </summary>
    Private Sub Timerpausedcountall_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerpausedcountall.Tick
        ' This is measured against wall time, so it keeps growing while counting is stopped. With
        ' 3600 seconds elapsed and 3300 counted, it is 300.
        pauseds = Now.Subtract(dateloginsales).TotalSeconds - tcountsall
        ' The added 0.5 rounds to the nearest second, so 299.6 shows "00:05:00".
        Label24.Text = secondstotime(pauseds + 0.5)
    End Sub

    ''' <summary>
    ''' After a networked resume, waits for the client's "oktoresume" and then runs the resume of
    ''' Btnin_Click. With no reply after 30 ticks (3 seconds at the designer's 100 ms) the resume
    ''' goes ahead as not connected, which Btnin_Click logs.
    ''' </summary>
    Private Sub Timeroktoresume20_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeroktoresume20.Tick, Timeroktoresume25.Tick
        ' Both resume timers share this handler, so one Static counter serves them both. It is
        ' reset whenever a wait ends.
        Static waits As Integer
        waits = waits + 1
        ' Until the reply arrives or the 30th tick is reached, a tick only counts.
        If oktoresumeflag = 0 And waits < 30 Then Exit Sub
        ' The timer that ticked is stopped before Btnin_Click is called again, so each wait ends
        ' only once.
        CType(sender, Timer).Stop()
        waits = 0
        ' No reply marks the resume as not connected. A notconnectedresumeflag of 1, or an
        ' oktoresumeflag other than 0, makes Btnin_Click skip the client check, finish the resume
        ' and, for the first of these, write a log row.
        If oktoresumeflag = 0 Then notconnectedresumeflag = 1
        ' The call finishes the resume only if btnIn.Text is still Resume, and the rate checked at
        ' this moment picks the branch.
        Btnin_Click(sender, e)
        ' Both flags are cleared afterwards, so the next networked resume asks the client again.
        oktoresumeflag = 0
        notconnectedresumeflag = 0
    End Sub

    ''' <summary>
    ''' Ends the session. A session still in its grace period is stopped here, since Pause is
    ''' ignored then. The bill is written by Timeroktooutpromo for a customer with an account and
    ''' by Timeroktooutnopromo otherwise.
    ''' </summary>
    Private Sub btnOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut.Click
        Me.Tag = "out"
        If intGracePeriodCountDown > 0 Then
            Timer1.Stop()
            Timer2.Stop()
        End If
        ' The "tagged" Tag of btnSubmit selects the account path. The bill is written on that
        ' timer's first tick, not inside this handler.
        If btnSubmit.Tag = "tagged" Then
            Timeroktooutpromo.Start()
        Else
            Timeroktooutnopromo.Start()
        End If
    End Sub

    ''' <summary>
    ''' Bills and closes the session as the client-driven logout does: one Sales row, the EmpLogin
    ''' row, the Timer row deleted, the client told, and the station idle and hidden again.
    ''' </summary>
    Private Sub Timeroktooutnopromo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeroktooutnopromo.Tick
        ' The timer is stopped first so the bill is written once for each start.
        Timeroktooutnopromo.Stop()
        getcomputernumber()
        ' The logout time, as seconds since midnight, decides the sales date.
        tout = Now
        touts = timetoseconds(tout)
        datesales = Now.ToShortDateString()
        ' Sales made before the accounting hour belong to the day before, unless that hour is 24.
        ' With intsalesaccounting at 6, a logout at 02:30 (9000 seconds, less than 21600) is dated
        ' the previous day.
        If touts < (intsalesaccounting * 3600) And intsalesaccounting <> 24 Then
            datesales = DateAdd(DateInterval.Day, -1, datesales)
        End If
        Dim strtimerentalsales As String = lbltimeall.Text
        ' A logout while the grace period is still running is recorded as GracePeriod with a
        ' rental time of zero; showamounts has already set dblAmountall to 0.
        If intGracePeriodCountDown > 0 Then
            transactiontype = "GracePeriod"
            strtimerentalsales = "00:00:00"
        End If
        ' intEntryNumber numbers the Sales rows and is raised before each insert.
        intEntryNumber = intEntryNumber + 1

        Dim LMyConnectionSale As New OleDbConnection(myconnectionstringsale)
        LMyConnectionSale.Open()
        Dim LInsCMDSales As New OleDbCommand("INSERT INTO Sales (TransactionType,ItemsTotal,DateIn,TimeIn,DateOut,TimeOut,EmpName,NetPCrental,CustomerName,Tnum,TextTNUM,ComputerName,GrossPCrental,salesdate,HoursPaused,TimePaused,HoursRental,PromoDiscount,EntryNumber) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", LMyConnectionSale)
        ' Values go in the order of the column list. Gross is dblAmountall and net is the
        ' after-promo amount, PromoDiscount is their difference, and HoursPaused is pauseds in
        ' hours to two places, so 900 paused seconds give 0.25.
        AddSqlTextParameters(LInsCMDSales, transactiontype, dblitemsamount, dateloginsales, dateloginsales.ToShortTimeString(), CStr(tout), tout.ToShortTimeString(), employname, Round(dblAmountallafterpromo, 2), ComboBox1.Text, Val(lbltransaction.Text), Val(lbltransaction.Text), lblcompname.Text, Round(dblAmountall, 2), CStr(datesales), Round(pauseds / 3600, 2), Label24.Text, strtimerentalsales, Round(dblAmountall - dblAmountallafterpromo, 2), intEntryNumber)
        LInsCMDSales.ExecuteNonQuery()
        LInsCMDSales.Dispose()
        LMyConnectionSale.Close()

        Dim LMyConnectionDelTimer As New OleDbConnection(myconnectionstringtime)
        LMyConnectionDelTimer.Open()
        ' The logout log row uses one moment for both in and out, as the start log does.
        intEmpLogEntryNumber = intEmpLogEntryNumber + 1
        Dim LCmdInsert As New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,?,?,?,?,?)", LMyConnectionDelTimer)
        AddSqlTextParameters(LCmdInsert, employname & " - timer " & computernumber & " log out : TNUM = " & lbltransaction.Text, CStr(Now()), Now.ToShortTimeString(), CStr(Now()), Now.ToShortTimeString(), intEmpLogEntryNumber)
        LCmdInsert.ExecuteNonQuery()
        LCmdInsert.Dispose()
        ' The session's row is deleted by its TextTNUM, the same key the updates in Btnin_Click
        ' use.
        Dim LCmdDelTimer As New OleDbCommand("DELETE FROM Timer where (TextTNUM = ?)", LMyConnectionDelTimer)
        AddSqlTextParameters(LCmdDelTimer, Val(lbltransaction.Text))
        LCmdDelTimer.ExecuteNonQuery()
        LCmdDelTimer.Dispose()
        LMyConnectionDelTimer.Close()

        ' The number set by getcomputernumber indexes the in, out and connection flags.
        outflag(computernumber) = "out"
        inflag(computernumber) = ""
        If networkcontrol = "on" AndAlso connectionflag(computernumber) = 1 Then
            Try
                Dim Writer As New BinaryWriter(Stream)
                ' The client is told the transaction number is now 0, then "out2". A failed write
                ' is ignored and the local reset still runs.
                Writer.Write("tnumserver0")
                Writer.Write("out2")
            Catch ex As Exception
            End Try
        End If
        ' The form is reset by reinitialize and hidden, not closed.
        reinitialize()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The same bill for a customer with an account, after adding the session to the customer's
    ''' Customer rows, which btnsubmit_Click sums for the promo.
    ''' </summary>
    Private Sub Timeroktooutpromo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeroktooutpromo.Tick
        ' The timer is stopped first, so the Customer row is added once for each start.
        Timeroktooutpromo.Stop()
        Dim LMyConnectionCust As New OleDbConnection(myconnectionstringcust)
        LMyConnectionCust.Open()
        ' Hours are the counts divided by 3600, so 5400 low-rate seconds become 1.5.
        Dim LInsCMDCust As New OleDbCommand("INSERT INTO Customer (CustomerName,DateOut,HoursAccumLowSingleRate,HoursAccumHighRate,HoursAccumAllRate,NetPCrental,GrossPCrental) VALUES (?,?,?,?,?,?,?)", LMyConnectionCust)
        AddSqlTextParameters(LInsCMDCust, ComboBox1.Text, CStr(Now()), tcounts20 / 3600, tcounts25 / 3600, tcountsall / 3600, Round(dblAmountallafterpromo, 2), Round(dblAmountall, 2))
        LInsCMDCust.ExecuteNonQuery()
        LInsCMDCust.Dispose()
        LMyConnectionCust.Close()
        ' The shared billing runs at once, so for an account customer the Customer row is written
        ' before the Sales row.
        Timeroktooutnopromo_Tick(sender, e)
    End Sub

#End Region
End Class
