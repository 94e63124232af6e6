' Handles the server side of a set of client stations shown as child forms of this MDI window.
' Datagrams from clients arrive on a background thread, go to UDPArrival on the UI thread, and are
' matched against each station's address and password. Timers drive the loading bar, the summary
' window's refresh, each station's connection mark and the transfer of a running session from one
' station form to another. The transfer rewrites the Timer and Transfer tables, rebinds the
' destination form to the moved row and clears the source. The arrays frm, inflag, outflag,
' clientip and connectionflag are shared by the handlers and indexed by station number from 1 to
' nc.
Imports System.net.sockets
Imports system.Text
Imports System.threading
Imports System.data.oledb

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form




    Sub UDPArrival(ByVal vData As String)
        receivedData = vData
        Dim i As Integer
        Dim ctr As Control

        For i = 1 To nc
            If (receivedData = clientip(i) & "Start" & clientaccesspassword) Or (receivedData = clientip(i) & "Resume" & clientaccesspassword) Then 'computer wants to connect to server
                MsgBox("Computer " & i & " is requesting for connection.", MsgBoxStyle.Information, "ZenraVex")
                ' The mark is found by name each time, and Timercheckconnection_Tick later sets
                ' the same label's visibility again from connectionflag(i).
                For Each ctr In Me.Controls
                    If ctr.Name = "lblNet" & i Then
                        ctr.Visible = False
                        Exit For
                    End If
                Next

            End If
        Next


    End Sub



    Private Sub TimerProgressBar1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProgressBar1.Tick
        ' Each tick adds one until the value reaches 101. The final branch then runs once, because
        ' this timer stops itself in that branch.
        If ProgressBar1.Value < 101 Then
            ProgressBar1.Value += 1
        Else

            Timer1.Start()
            ' Stopped before the bar is disposed, so no later tick touches the disposed
            ' ProgressBar1.
            TimerProgressBar1.Stop()
            frmb.PictureBox1.Enabled = True

            lblloading.Dispose()
            ProgressBar1.Dispose()
        End If

    End Sub

    Private Sub Timerview_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerview.Tick
        Dim i As Integer
        ' Stations whose inflag is not "in" get empty strings, so the summary row for an idle
        ' station is blanked rather than left with old values.
        For i = 1 To nc
            If inflag(i) = "in" Then
                frmView.timesummary(i, frm(i).lblin1.Text, frm(i).lblnotifyall.Text, frm(i).lbltimeall.Text, frm(i).lblamountview.Text)
            Else
                frmView.timesummary(i, "", "", "", "")
            End If
        Next
    End Sub

    Private Sub btnview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnview.Click
        ' Redraw of this window is suspended while the summary form is created or toggled, then
        ' released at the end with LockWindowUpdate(0).
        LockWindowUpdate(Me.Handle.ToInt32)

        ' An empty Tag means the summary form has never been created. From then on Tag stays
        ' "open", and the button text alone decides between hiding and showing the same
        ' FormSummary instance.
        If btnview.Tag = "" Then
            frmView = New FormSummary
            frmView.MdiParent = Me
            frmView.Show()
            frmView.Location = New Point(0, 0)
            btnview.Tag = "open"
            Timerview.Start()
            btnview.Text = "Hide All"
        ElseIf btnview.Tag = "open" Then

            If btnview.Text = "Hide All" Then
                ' The refresh timer stops while the summary is hidden and starts again when it is
                ' shown, so timesummary is only pushed to a visible form.
                Timerview.Stop()
                btnview.Text = "View All"
                frmView.Tag = "hide"
                frmView.Hide()
            ElseIf btnview.Text = "View All" Then
                btnview.Text = "Hide All"
                frmView.Show()
                ' Sent back, then activated, as the station buttons do: Mono does not raise it.
                frmView.SendToBack()
                frmView.Activate()
                Timerview.Start()
            End If
        End If

        LockWindowUpdate(0)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' The window closes only on a Yes answer.
        If MsgBox("Quit Program?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub Timeroktotransfer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeroktotransfer2.Tick
        ' The flag is cleared before any work, so one setting of oktotransfersourceflag yields one
        ' transfer attempt. If that attempt fails in the Catch, it is not retried.
        If oktotransfersourceflag = 1 Then
            oktotransfersourceflag = 0
            Try
                Dim i, j As Integer
                Dim mycomp1, mycomp2 As String
                i = sourcecomp
                j = destinationcomp
                ' Station 101 is handled apart: its form is rebuilt further down, so its tag is
                ' set only after that, near the end.
                If j <> 101 Then

                frm(j).lbltransaction.Tag = "transfer"

            End If
                mycomp1 = "Computer " & i
                mycomp2 = "Computer " & j
                Dim con10 As New OleDbConnection(myconnectionstringtime)
                Dim adp10 As New OleDbDataAdapter
                Dim ds10 As New DataSet
                Dim cmd10 As OleDbCommand

                'for timer database update
                con10.Open()

                cmd10 = New OleDbCommand("Select ComputerName from Timer", con10)
                adp10.SelectCommand = cmd10
                adp10.Fill(ds10, "Timer")
                ' OleDb parameters are positional, so the first value fills the SET and the second
                ' the WHERE. With i = 3 and j = 5, every Timer row named "Computer 3" is renamed
                ' "Computer 5" and tagged 'transfer'.
                Dim cmd11 As New OleDbCommand("Update Timer Set ComputerName = ?, TransferTag = 'transfer' where ComputerName = ?", con10)
                cmd11.Parameters.AddWithValue("?", mycomp2)
                cmd11.Parameters.AddWithValue("?", mycomp1)
                cmd11.ExecuteNonQuery()
                cmd11.Dispose()
                ds10.Dispose()
                adp10.Dispose()
                con10.Close()

                '-----inserts into transfer database------
                Dim con7 As New OleDbConnection(myconnectionstringtime)
                con7.Open()
                Dim cmd5 As OleDbCommand = New OleDbCommand("INSERT INTO Transfer(Tnum,TextTNUM,SourceComputer,DestinationComputer,DateTransfer,TimeTransfer,Empname) VALUES (?,?,?,?,?,?,?)", con7)
                ' If(x, "") turns a Nothing tnuma or employname into an empty string, so the
                ' parameter always carries a value.
                cmd5.Parameters.AddWithValue("?", If(tnuma, ""))
                cmd5.Parameters.AddWithValue("?", If(tnuma, ""))
                cmd5.Parameters.AddWithValue("?", mycomp1)
                cmd5.Parameters.AddWithValue("?", mycomp2)
                ' The date column gets the full current date and time as text, and the time column
                ' gets only the short time string.
                cmd5.Parameters.AddWithValue("?", CType(Now, String))
                cmd5.Parameters.AddWithValue("?", Now.ToShortTimeString)
                cmd5.Parameters.AddWithValue("?", If(employname, ""))
                cmd5.ExecuteNonQuery()
                cmd5.Dispose()
                con7.Close()

                Dim con6 As New OleDbConnection(myconnectionstringtime)
                Dim adp6 As New OleDbDataAdapter
                Dim cmd4 As OleDbCommand
                Dim ds6 As New DataSet
                ds6.Clear()
                ' Reads the just-renamed rows, now under the destination name, so the destination
                ' form can be bound to the moved session.
                cmd4 = New OleDbCommand("Select * from Timer where (ComputerName=?)", con6)
                cmd4.Parameters.AddWithValue("?", mycomp2)
                adp6.SelectCommand = cmd4

                ' Fill opens and closes con6 itself, since it is not open here.
                adp6.Fill(ds6, "Timer")
                If j = 101 Then
                    ' Any previous form for station 101 is disposed and replaced by a fresh Form1,
                    ' so the bindings below go onto new controls.
                    If frm(101) IsNot Nothing Then frm(101).Dispose()
                    frm(101) = New Form1
                    frm(101).MdiParent = Me

                End If

                ' Bindings on both forms are cleared first, because adding a second binding for
                ' the same property would throw.
                frm(i).lbltransaction.DataBindings.Clear()
                frm(i).lblcompnametemp.DataBindings.Clear()
                frm(i).lblrbn.DataBindings.Clear()
                frm(i).lbltimecounts20.DataBindings.Clear()
                frm(i).lbltimecounts25.DataBindings.Clear()
                frm(i).lblpauserestores.DataBindings.Clear()
                frm(i).lblbtnintemp.DataBindings.Clear()
                frm(i).txtnotifyminutes20.DataBindings.Clear()
                frm(i).txtnotifyminutes25.DataBindings.Clear()
                frm(i).lblmiscsalesamounttemp.DataBindings.Clear()
                frm(i).lblin1.DataBindings.Clear()
                frm(i).ComboBox1.DataBindings.Clear()
                frm(i).lbltransaction.DataBindings.Clear()
                frm(i).lbltransactiontype.DataBindings.Clear()
                frm(i).lblemplogin.DataBindings.Clear()
                frm(j).lbltransaction.DataBindings.Clear()
                frm(j).lblcompnametemp.DataBindings.Clear()
                frm(j).lblrbn.DataBindings.Clear()
                frm(j).lbltimecounts20.DataBindings.Clear()
                frm(j).lbltimecounts25.DataBindings.Clear()
                frm(j).lblpauserestores.DataBindings.Clear()
                frm(j).lblbtnintemp.DataBindings.Clear()
                frm(j).txtnotifyminutes20.DataBindings.Clear()
                frm(j).txtnotifyminutes25.DataBindings.Clear()
                frm(j).lblmiscsalesamounttemp.DataBindings.Clear()
                frm(j).lblin1.DataBindings.Clear()
                frm(j).ComboBox1.DataBindings.Clear()
                frm(j).lbltransaction.DataBindings.Clear()
                frm(j).lbltransactiontype.DataBindings.Clear()
                frm(j).lblemplogin.DataBindings.Clear()

                frm(j).Text = "Computer " & j

                ' The destination controls are bound to the first Timer row in ds6. Each control
                ' shows that row's column in the property named, mostly Text, and Tag for lblrbn.
                frm(j).lbltransaction.DataBindings.Add(New Binding("Text", ds6, "Timer.Tnum"))
                frm(j).lblcompnametemp.DataBindings.Add(New Binding("Text", ds6, "Timer.ComputerName"))
                ' Copied once from the bound label; lblcompname does not follow later changes to
                ' the binding.
                frm(j).lblcompname.Text = frm(j).lblcompnametemp.Text
                frm(j).lblrbn.DataBindings.Add(New Binding("Tag", ds6, "Timer.RadioState"))
                frm(j).lbltimecounts20.DataBindings.Add(New Binding("Text", ds6, "Timer.TimeCounts20"))
                frm(j).lbltimecounts25.DataBindings.Add(New Binding("Text", ds6, "Timer.TimeCounts25"))
                frm(j).lblpauserestores.DataBindings.Add(New Binding("Text", ds6, "Timer.DatePaused"))
                frm(j).lblbtnintemp.DataBindings.Add(New Binding("Text", ds6, "Timer.BtnInState"))
                frm(j).txtnotifyminutes20.DataBindings.Add(New Binding("Text", ds6, "Timer.notifyminutes20"))
                frm(j).txtnotifyminutes25.DataBindings.Add(New Binding("Text", ds6, "Timer.notifyminutes25"))
                frm(j).lblmiscsalesamounttemp.DataBindings.Add(New Binding("Text", ds6, "Timer.OtherItemsTemp"))
                frm(j).lblin1.DataBindings.Add(New Binding("Text", ds6, "Timer.datein"))
                frm(j).ComboBox1.DataBindings.Add(New Binding("Text", ds6, "Timer.customername"))
                frm(j).lbltransactiontype.DataBindings.Add(New Binding("Text", ds6, "Timer.TransactionType"))
                frm(j).lblemplogin.DataBindings.Add(New Binding("Text", ds6, "Timer.EmpName"))


                If j = 101 Then
                    ' For station 101, the button named "Button101" is looked up in the main
                    ' form's controls, stored in MyButton(101) and marked "open".
                    For Each ctrl In Me.Controls
                        If ctrl.Name = "Button" & j Then
                            MyButton(j) = ctrl
                            MyButton(j).Tag = "open"
                            Exit For
                        End If
                    Next
                End If
                ' The session is now marked in on the destination and no longer in on the source,
                ' which Timerview_Tick uses to decide what to show.
                inflag(j) = "in"
                inflag(i) = ""
                If j <> 101 Then
                outflag(j) = "out"
                End If
                outflag(i) = "out"


                frm(j).Location = New Point(0, 0)
                frm(j).Show()
                ' Both calls run while the destination is still bound to ds6, so transferreload
                ' sees the moved row's values.
                frm(i).transferout()
                frm(j).transferreload()

                frm(i).Hide()
                ' Clearing the bindings again leaves each control's last value in place but
                ' detaches it from ds6, which is disposed just below.
                frm(i).lbltransaction.DataBindings.Clear()
                frm(i).lblcompnametemp.DataBindings.Clear()
                frm(i).lblrbn.DataBindings.Clear()
                frm(i).lbltimecounts20.DataBindings.Clear()
                frm(i).lbltimecounts25.DataBindings.Clear()
                frm(i).lblpauserestores.DataBindings.Clear()
                frm(i).lblbtnintemp.DataBindings.Clear()
                frm(i).txtnotifyminutes20.DataBindings.Clear()
                frm(i).txtnotifyminutes25.DataBindings.Clear()
                frm(i).lblmiscsalesamounttemp.DataBindings.Clear()
                frm(i).lblin1.DataBindings.Clear()
                frm(i).ComboBox1.DataBindings.Clear()
                frm(i).lbltransaction.DataBindings.Clear()
                frm(i).lbltransactiontype.DataBindings.Clear()
                frm(i).lblemplogin.DataBindings.Clear()
                frm(j).lbltransaction.DataBindings.Clear()
                frm(j).lblcompnametemp.DataBindings.Clear()
                frm(j).lblrbn.DataBindings.Clear()
                frm(j).lbltimecounts20.DataBindings.Clear()
                frm(j).lbltimecounts25.DataBindings.Clear()
                frm(j).lblpauserestores.DataBindings.Clear()
                frm(j).lblbtnintemp.DataBindings.Clear()
                frm(j).txtnotifyminutes20.DataBindings.Clear()
                frm(j).txtnotifyminutes25.DataBindings.Clear()
                frm(j).lblmiscsalesamounttemp.DataBindings.Clear()
                frm(j).lblin1.DataBindings.Clear()
                frm(j).ComboBox1.DataBindings.Clear()
                frm(j).lbltransaction.DataBindings.Clear()
                frm(j).lbltransactiontype.DataBindings.Clear()
                frm(j).lblemplogin.DataBindings.Clear()

                cmd4.Dispose()
                ds6.Dispose()
                adp6.Dispose()

                con6.Close()


                ' The tag is set last, after the bindings are gone, so every transfer ends with
                ' the destination tagged "transfer", including station 101.
                frm(j).lbltransaction.Tag = "transfer"

                transferokflag = 0
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

    End Sub

    Private udpReceiver As UdpClient

    ''' <summary>
    ''' Receives the clients' datagrams on serverIp:broadcastPort on a background thread and hands
    ''' the text of each to UDPArrival on the UI thread, one at a time (UDPArrival keeps the text in
    ''' a field while its message box is open). A port that cannot be bound is left alone.
    ''' </summary>
    Sub StartUDPReceiver()
        Try
            ' A malformed serverIp makes Parse throw, and that is caught the same way as a failed
            ' bind. Either way no receive thread is started.
            udpReceiver = New UdpClient(New Net.IPEndPoint(Net.IPAddress.Parse(serverIp), broadcastPort))
        Catch ex As Exception
            Exit Sub
        End Try
        ' The thread starts only after udpReceiver exists, so ReceiveUDP never sees it unset. As a
        ' background thread, it does not keep the process alive at exit.
        Dim thdUdp As New Thread(AddressOf ReceiveUDP)
        thdUdp.IsBackground = True
        thdUdp.Start()
    End Sub

    Private Sub ReceiveUDP()
        ' Receive fills remote with each sender's address, but only the payload is used.
        Dim remote As New Net.IPEndPoint(Net.IPAddress.Any, 0)
        Do
            Try
                ' Invoke blocks until UDPArrival returns, so no further datagram is read while its
                ' message box is open. ASCII decoding turns any byte above 127 into '?'.
                Invoke(New Action(Of String)(AddressOf UDPArrival), Encoding.ASCII.GetString(udpReceiver.Receive(remote)))
            Catch ex As Exception
                ' Any failure ends the loop and the thread for good, for example a closed socket
                ' or Invoke on a form that is gone.
                Exit Do
            End Try
        Loop
    End Sub

    Private Sub Timercheckconnection_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timercheckconnection.Tick
        Dim i As Integer
        Dim ctr As Control
        ' The mark of a station shows while its client is not connected.
        For i = 1 To nc
            ' The controls are rescanned for every station, so each tick costs about nc times the
            ' number of controls.
            For Each ctr In Me.Controls
                If ctr.Name = "lblNet" & i Then
                    ' This replaces whatever visibility UDPArrival set, so the mark follows
                    ' connectionflag from the next tick onward.
                    ctr.Visible = (connectionflag(i) = 0)
                    Exit For
                End If
            Next
        Next
    End Sub
End Class
