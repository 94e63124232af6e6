Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Threading
Imports System.Net.Sockets
Imports System.Timers

Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Security.Cryptography


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends the client side over the network. It sends ten program-close names, then close-all and
    ''' "outtransfer", sets the transfer and reinitializing flags, and closes Client and then
    ''' Stream. Offline it does nothing.
    ''' </summary>
    Sub sendout()

        If networkcontrol = "on" Then
            Try

                Dim serverwriterp As New BinaryWriter(Stream)
                serverwriterp.Write("serverclosep1" & prog1l)
                serverwriterp.Write("serverclosep2" & prog2l)
                serverwriterp.Write("serverclosep3" & prog3l)
                serverwriterp.Write("serverclosep4" & prog4l)
                serverwriterp.Write("serverclosep5" & prog5l)
                serverwriterp.Write("serverclosep6" & prog6l)
                serverwriterp.Write("serverclosep7" & prog7l)
                serverwriterp.Write("serverclosep8" & prog8l)
                serverwriterp.Write("serverclosep9" & prog9l)
                serverwriterp.Write("serverclose10" & prog10l)
                serverwriterp.Write("servercloseallp")
                serverwriterp.Write("outtransfer")
                ' The flags are set only after every write succeeded. A failed write jumps to the
                ' outer Catch, skipping the flags and both closes.
                oktotransfersourceflag = 1
                reinitializingflag = 1
                ' Client.Close and Stream.Close each have their own Try, so a throw from the first
                ' still lets the second run.
                Try
                    Client.Close()
                Catch ex As Exception

                End Try
                Try
                    Stream.Close()
                Catch ex As Exception

                End Try
            Catch ex As Exception

            End Try
        End If
    End Sub


    ''' <summary>
    ''' Hides the form instead of closing it, so the form and its session state remain; Tag "cancel"
    ''' is left for whatever shows it next.
    ''' </summary>
    Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Tag = "cancel"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Counts consecutive Time's Up ticks in Timernotify20_Tick; the second such tick triggers
    ''' Btnin_Click.
    ''' </summary>
    Private k As Integer
    ''' <summary>
    ''' Counts Timerdelaybtnout ticks and returns to 0 whenever that timer stops.
    ''' </summary>
    Private n As Integer


    ''' <summary>
    ''' Attaches a customer to the running session. Free sessions, a session not yet started and a
    ''' blank name are refused first. Then the row's name is cleared, other stations are checked for
    ''' the same name, and "unregistered" is handled. Otherwise the name and then the password are
    ''' looked up in Passname. On success the history loads and the name is written back.
    ''' </summary>
    Private Sub btnsubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        If lblamountbig.Text = "Free Session" Then
            MsgBox("Customer Name not needed in Free Session.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        If btnIn.Text = "In" Then
            MsgBox("Timer not yet started.              ", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "ZenraVex")
            ComboBox1.Text = "unregistered"
            txtpassword.Text = ""
            Exit Sub
        End If


        If ComboBox1.Text = "" Then
            MsgBox("Name field is empty.            ", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "ZenraVex")
            ComboBox1.SelectAll()
            ComboBox1.Focus()
            Exit Sub
        End If

        Dim connection As New System.Data.OleDb.OleDbConnection(myconnectionstringtime)
        connection.Open()
        ' Clearing first stops this session's own row from matching the duplicate check below. If
        ' the submit is refused later, the row stays without a customer name.
        Dim commanderase As New OleDbCommand("Update Timer Set CustomerName = '' where TextTNUM = '" & Val(lbltransaction.Text) & "'", connection)
        commanderase.ExecuteNonQuery()
        commanderase.Dispose()
        connection.Close()

        Dim connectioncheck As New System.Data.OleDb.OleDbConnection(myconnectionstringtime)
        Dim Adaptercheck As New OleDb.OleDbDataAdapter
        Dim commandcheck As OleDbCommand
        Dim Datasetcheck As New DataSet
        connectioncheck.Open()
        commandcheck = New OleDbCommand("Select CustomerName,ComputerName from timer where CustomerName = ?", connectioncheck)
        commandcheck.Parameters.AddWithValue("?", ComboBox1.Text)
        Adaptercheck.SelectCommand = commandcheck
        Datasetcheck.Clear()
        Adaptercheck.Fill(Datasetcheck, "Timer")
        ' Any Timer row holding the name counts as logged in elsewhere, but "unregistered" may
        ' appear on several stations. The binding shows the first matching row's ComputerName.
        If BindingContext(Datasetcheck, "Timer").Count <> 0 And ComboBox1.Text <> "unregistered" Then

            lblcheckduplicatelogin.DataBindings.Add(New Binding("text", Datasetcheck, "Timer.computername"))
            MsgBox("Customer Name already logged in on         " & vbCrLf & vbCrLf & "               " & lblcheckduplicatelogin.Text & ".", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "ZenraVex")
            ' The binding is removed so the next duplicate can bind again; adding a second binding
            ' for the same property throws.
            lblcheckduplicatelogin.DataBindings.Clear()

            ComboBox1.SelectAll()
            ComboBox1.Focus()
            txtpassword.Text = ""
            commandcheck.Dispose()
            Datasetcheck.Dispose()
            Adaptercheck.Dispose()
            connectioncheck.Close()
            Exit Sub

        End If
        commandcheck.Dispose()
        Datasetcheck.Dispose()
        Adaptercheck.Dispose()
        connectioncheck.Close()
        dblAmountallafterpromo = 0
        comboboxtemp = ComboBox1.Text
        lblamountbig.Text = ""
        lblamountview.Text = ""
        ' "unregistered" needs no Passname lookup. The client is told the discount is 0, the promo
        ' figures are cleared and Timerpromo stops.
        If ComboBox1.Text = "unregistered" Or ComboBox1.Text = Nothing Then

            If networkcontrol = "on" Then

                lblPromoDiscountAmounttoclient.Text = "0"
                Try
                    Dim serverwriterp As New BinaryWriter(Stream)
                    serverwriterp.Write("unregistered")
                Catch ex As Exception


                End Try
            End If
            DataGrid1.DataBindings.Clear()
            DataGrid1.DataMember = ""
            btnSubmit.Tag = "untagged"
            Timerpromo.Stop()
            lblPromoDiscountAmount.Text = ""
            lblPresentHoursAccumulatedAmount.Text = ""
            Label19.Text = ""
            Label17.Text = ""
            lblPastHoursAccumulatedAmount.Text = ""
            lblPresentUsageAmount.Text = ""
            lblPreviousDiscountAmount.Text = ""
            Label18.Text = ""
            Exit Sub

        End If
        Dim connectioncust As New System.Data.OleDb.OleDbConnection(myconnectionstringcust)
        Dim Adaptercust As New OleDb.OleDbDataAdapter
        Dim commandcust As OleDbCommand
        Dim Datasetcust As New DataSet
        Dim Datasetback As New DataSet
        connectioncust.Open()
        ' The name is looked up alone first, so an unknown name and a wrong password give
        ' different messages.
        commandcust = New OleDbCommand("Select * from Passname where (CustomerName = ?)", connectioncust)
        commandcust.Parameters.AddWithValue("?", ComboBox1.Text)
        Adaptercust.SelectCommand = commandcust
        Datasetback.Clear()
        Adaptercust.Fill(Datasetback, "Passname")
        If BindingContext(Datasetback, "Passname").Count = 0 Then
            MsgBox("Customer name not found.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "ZenraVex")
            DataGrid1.Tag = ""
            ComboBox1.SelectAll()
            ComboBox1.Focus()

            Datasetback.Dispose()
            commandcust.Dispose()
            Adaptercust.Dispose()
            connectioncust.Close()
            Exit Sub
        End If

        Datasetback.Dispose()
        commandcust.Dispose()


        ' checking of customer name in table passname
        commandcust = New OleDbCommand("Select * from Passname where (CustomerName = ? and CustomerPassword = ?) ", connectioncust)
        commandcust.Parameters.AddWithValue("?", ComboBox1.Text)
        commandcust.Parameters.AddWithValue("?", txtpassword.Text)
        Adaptercust.SelectCommand = commandcust
        Datasetcust.Clear()
        Adaptercust.Fill(Datasetcust, "Passname")
        ' loadcustomer opens its own connection; this one is closed afterwards.
        If BindingContext(Datasetcust, "Passname").Count <> 0 Then
            loadcustomer()

            commandcust.Dispose()
            Adaptercust.Dispose()
            Datasetcust.Dispose()
            connectioncust.Close()

            Dim connection2 As New System.Data.OleDb.OleDbConnection(myconnectionstringtime)

            connection2.Open()
            ' The name is passed as a parameter, while TextTNUM is built from Val, so it is always
            ' numeric text.
            Dim command2 As New OleDbCommand("Update Timer Set CustomerName = ? where TextTNUM = '" & Val(lbltransaction.Text) & "'", connection2)
            command2.Parameters.AddWithValue("?", ComboBox1.Text)
            command2.ExecuteNonQuery()
            command2.Dispose()

            connection2.Close()
        Else
            MsgBox("Invalid Password.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "ZenraVex")
            txtpassword.Text = ""
            txtpassword.Focus()
            DataGrid1.Tag = ""


        End If


        Adaptercust.Dispose()
        Datasetcust.Dispose()
        connectioncust.Close()
    End Sub

    ''' <summary>
    ''' Marks the session as the customer's in ComboBox1 and loads the customer's past sessions,
    ''' totals and promo hours; Timerpromo bills from them. btnsubmit_Click runs it once the
    ''' password is right, transferreload for a restored or transferred customer's session.
    ''' </summary>
    Private Sub loadcustomer()
        btnsubmit.Tag = "tagged"
        Label13.Enabled = True
        Label14.Enabled = True
        Label12.Enabled = True
        Label45.Enabled = True

        comboboxtemp2 = ComboBox1.Text
        passwordtemp2 = txtpassword.Text

        Dim connectioncust2 As New System.Data.OleDb.OleDbConnection(myconnectionstringcust)
        Dim Adaptercust2 As New OleDb.OleDbDataAdapter
        Dim commandcust2 As OleDbCommand
        Dim Datasetcust2 As New DataSet
        connectioncust2.Open()
        ' All the customer's past rows fill the grid newest first, including rows with DeleteMark
        ' set.
        commandcust2 = New OleDbCommand("Select * from Customer where (CustomerName = ?) order by DateOut desc", connectioncust2)
        commandcust2.Parameters.AddWithValue("?", ComboBox1.Text)
        Adaptercust2.SelectCommand = commandcust2
        Datasetcust2.Clear()

        Adaptercust2.Fill(Datasetcust2, "Customer")

        DataGrid1.Show()
        DataGrid1.DataSource = Datasetcust2
        DataGrid1.DataMember = "Customer"



        DataGrid1.Tag = "tagged"

        ' The hour sums skip rows with DeleteMark set. Val later turns an empty or non-numeric
        ' bound label into 0.
        Dim commandcust2_1 As New OleDbCommand("Select SUM(HoursAccumLowSingleRate) as TotalHoursLow ,SUM(HoursAccumHighRate)as TotalHoursHigh,SUM(HoursAccumAllRate) as TotalHoursAll from Customer where (CustomerName = ? and DeleteMark Is Null) ", connectioncust2)
        commandcust2_1.Parameters.AddWithValue("?", ComboBox1.Text)
        Adaptercust2.SelectCommand = commandcust2_1
        Dim Datasetcust2_1 As New DataSet
        Datasetcust2_1.Clear()

        Adaptercust2.Fill(Datasetcust2_1, "Customer")
        Label7.DataBindings.Clear()
        Label8.DataBindings.Clear()
        Label7.DataBindings.Add(New Binding("Text", Datasetcust2_1, "Customer.TotalHoursLow"))

        Label8.DataBindings.Add(New Binding("Text", Datasetcust2_1, "Customer.TotalHoursHigh"))


        Dim commandcust2amnt As New OleDbCommand("Select SUM(NetPCrental) as TotalAmountAfterPromo,SUM(GrossPCrental) as TotalAmountBeforePromo from Customer where (CustomerName=? and DeleteMark Is Null) ", connectioncust2)
        commandcust2amnt.Parameters.AddWithValue("?", ComboBox1.Text)
        Adaptercust2.SelectCommand = commandcust2amnt
        Dim Datasetcust2amnt As New DataSet
        Datasetcust2amnt.Clear()
        Adaptercust2.Fill(Datasetcust2amnt, "Customer")
        Label43.DataBindings.Clear()
        Label44.DataBindings.Clear()
        Label43.DataBindings.Add(New Binding("Text", Datasetcust2amnt, "Customer.TotalAmountAfterPromo"))
        Label44.DataBindings.Add(New Binding("Text", Datasetcust2amnt, "Customer.TotalAmountBeforePromo"))
        ' The accumulated discount is gross minus net, and anything below 0.02 counts as 0. For
        ' example, 150.00 − 149.99 = 0.01 gives 0.
        dblaccumulateddiscount = Val(Label44.Text) - Val(Label43.Text)
        If dblaccumulateddiscount < 0.02 Then
            dblaccumulateddiscount = 0
        End If
        Datasetcust2amnt.Dispose()
        ' These are read from the labels just bound, so they hold the sums from the query above.
        taccumprevious20 = Val(Label7.Text)
        taccumprevious25 = Val(Label8.Text)
        taccumpreviousall = taccumprevious20 + taccumprevious25
        ' And binds tighter than Or, so this reads A Or (B And C And D). For example, with
        ' promoindex 10, a total of 11.5 exceeds 11 and is reset to 10. With intPreviousPromoIndex
        ' 10, promoindex 20 and a total of 9.5, the difference 0.5 lies between 0 and 1, so the
        ' total becomes 20.
        If taccumpreviousall > promoindex + 1 Or intPreviousPromoIndex - taccumpreviousall > 0 And intPreviousPromoIndex - taccumpreviousall < 1 And intPreviousPromoIndex <> promoindex Then
            taccumprevious20 = promoindex
            taccumprevious25 = 0
            taccumpreviousall = taccumprevious20 + taccumprevious25
        End If

        ' Hours become seconds for secondstotime; for example, 2.5 hours gives 9000 seconds.
        lblPastHoursAccumulatedAmount.Text = secondstotime(taccumpreviousall * 3600)


        Timerpromo.Start()

        commandcust2_1.Dispose()
        Datasetcust2_1.Dispose()
        commandcust2.Dispose()
        Adaptercust2.Dispose()
        Datasetcust2.Dispose()
        connectioncust2.Close()
    End Sub

    ''' <summary>
    ''' Validates and saves the notify minutes for the Timer1 rate. Non-numeric text shows a message
    ''' and sets the box to 0. That raises TextChanged again, and the nested run saves 0, so Exit
    ''' Sub here skips a second save.
    ''' </summary>
    Private Sub txtnotifyminutes20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnotifyminutes20.TextChanged
        If Not IsNumeric(txtnotifyminutes20.Text) And txtnotifyminutes20.Text <> "" Then
            MsgBox("Entry not numeric.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "ZenraVex")
            txtnotifyminutes20.SelectAll()
            txtnotifyminutes20.Text = 0
            txtnotifyminutes20.Focus()
            Exit Sub
        Else
            lblnotify20.ForeColor = Color.Black

            inttnotify20 = Val(txtnotifyminutes20.Text)

            ' For example, 45 minutes with 2400 counted seconds gives 300 seconds left. A negative
            ' result turns the label red, and 0 minutes clears it.
            lblnotify20.Text = secondstotime((inttnotify20 * 60) - tcounts20)

            If ((inttnotify20 * 60) - tcounts20) < 0 Then
                lblnotify20.ForeColor = Color.Red
            End If
            If inttnotify20 = 0 Then
                lblnotify20.Text = Nothing
            End If

        End If
        Dim connectionset As New System.Data.OleDb.OleDbConnection(myconnectionstringtime)

        connectionset.Open()

        ' An empty box gives Val 0, so clearing the box saves 0 minutes for this row.
        Dim commandset As New OleDbCommand("Update Timer Set NotifyMinutes20 = '" & inttnotify20 & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", connectionset)
        commandset.ExecuteNonQuery()

        connectionset.Close()

        commandset.Dispose()


    End Sub

    ''' <summary>
    ''' Each tick takes the balance as minutes × 60 − tcounts20 + 1 and displays it less 0.5.
    ''' Balances of 0 or below show Time's Up, up to 300 shows under 5 minutes, up to 900 under 15
    ''' minutes, and above that more than 15 minutes. Exceptions are swallowed, so one failing tick
    ''' does not stop the timer.
    ''' </summary>
    Private Sub Timernotify20_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timernotify20.Tick
        Try
            If Rbn20.Checked Then

                ' Zero minutes clears the box and stops the timer. The empty box is then set to
                ' "0" below, which raises TextChanged and saves 0.
                If inttnotify20 = 0 Then
                    txtnotifyminutes20.Text = Nothing
                    Timernotify20.Stop()

                End If
                If txtnotifyminutes20.Text = Nothing Then
                    txtnotifyminutes20.Text = 0
                    txtnotifyminutes20.SelectAll()
                End If

                ' For example, 30 minutes with 1700 counted seconds gives 101, which falls in the
                ' under-5-minutes band.
                intnotifybalance20 = (inttnotify20 * 60) - (tcounts20) + 1

                If btnIn.Text = "Pause" Then
                    If txtnotifyminutes20.Text = "0" Then
                        k = 0
                        lblnotify20.ForeColor = Color.Black
                        Lblwarning.BackColor = Color.CornflowerBlue
                        btnIn.BackColor = Color.CornflowerBlue
                        Lblwarning.Text = "Open Time"
                        lblnotify20.Text = ""
                        Timernotify20.Stop()
                    ElseIf 0 < intnotifybalance20 And intnotifybalance20 <= 300 And txtnotifyminutes20.Text <> Nothing Then

                        k = 0

                        Lblwarning.BackColor = Color.Goldenrod
                        btnIn.BackColor = Color.Goldenrod
                        Lblwarning.Text = "Less than 5 minutes left"
                        lblnotify20.Text = secondstotime(intnotifybalance20 - 0.5)

                    ElseIf 300 < intnotifybalance20 And intnotifybalance20 <= 900 And txtnotifyminutes20.Text <> Nothing Then

                        k = 0
                        lblnotify20.ForeColor = Color.Black
                        Lblwarning.BackColor = Color.Turquoise
                        btnIn.BackColor = Color.Turquoise
                        Lblwarning.Text = "Less than 15 minutes left"
                        lblnotify20.Text = secondstotime(intnotifybalance20 - 0.5)

                    ElseIf intnotifybalance20 > 900 And txtnotifyminutes20.Text <> Nothing Then

                        k = 0
                        lblnotify20.ForeColor = Color.Black
                        Lblwarning.BackColor = Color.CornflowerBlue
                        btnIn.BackColor = Color.CornflowerBlue
                        Lblwarning.Text = "More than 15 minutes left"
                        lblnotify20.Text = secondstotime(intnotifybalance20 - 0.5)

                    ElseIf intnotifybalance20 <= 0 Then

                        lblnotify20.ForeColor = Color.Red
                        Lblwarning.Text = "Time's Up"
                        Lblwarning.BackColor = Color.Red
                        btnIn.BackColor = Color.Red

                        lblnotify20.Text = secondstotime(intnotifybalance20 - 0.5)
                        ' k rises on each Time's Up tick. On the second one, while the caption is
                        ' still Pause, Btnin_Click is called, and k goes back to 0.
                        k = k + 1

                        If btnIn.Text = "Pause" And k >= 2 Then
                            Btnin_Click(sender, e)
                            k = 0
                        End If

                    End If
                ElseIf btnIn.Text = "Resume" Then
                    ' While paused, only the colours and text change; the countdown label keeps
                    ' its last value.
                    Lblwarning.BackColor = Color.LightPink
                    Lblwarning.Text = "Timer Paused"
                    btnIn.BackColor = Color.LightPink

                End If
            Else
                ' With the other rate selected, this timer stops, and the label is cleared only if
                ' the box is empty.
                If txtnotifyminutes20.Text = Nothing Then
                    lblnotify20.Text = ""
                End If


                Timernotify20.Stop()


            End If
            ' lblnotifyall mirrors this rate's countdown text and its colour.
            lblnotifyall.ForeColor = lblnotify20.ForeColor

            lblnotifyall.Text = lblnotify20.Text
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Does the same as txtnotifyminutes20_TextChanged for the Timer2 rate, using tcounts25 and
    ''' saving NotifyMinutes25.
    ''' </summary>
    Private Sub txtnotifyminutes25_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnotifyminutes25.TextChanged
        If Not IsNumeric(txtnotifyminutes25.Text) And txtnotifyminutes25.Text <> "" Then
            MsgBox("Entry not numeric.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "ZenraVex")
            txtnotifyminutes25.SelectAll()
            txtnotifyminutes25.Text = 0
            txtnotifyminutes25.Focus()
            Exit Sub
        Else
            lblnotify25.ForeColor = Color.Black

            inttnotify25 = Val(txtnotifyminutes25.Text)

            lblnotify25.Text = secondstotime((inttnotify25 * 60) - tcounts25)

            If ((inttnotify25 * 60) - tcounts25) < 0 Then
                lblnotify25.ForeColor = Color.Red
            End If
            If inttnotify25 = 0 Then
                lblnotify25.Text = Nothing
            End If

        End If
        Dim connectionset As New System.Data.OleDb.OleDbConnection(myconnectionstringtime)

        connectionset.Open()

        ' The value comes from Val, so an empty or cleared box stores 0 minutes.
        Dim commandset As New OleDbCommand("Update Timer Set NotifyMinutes25 = '" & inttnotify25 & "' where TextTNUM = '" & Val(lbltransaction.Text) & "'", connectionset)
        commandset.ExecuteNonQuery()

        connectionset.Close()

        commandset.Dispose()
    End Sub


End Class
