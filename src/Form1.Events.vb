' Handles the main form's timers, buttons, keystrokes and closing, most of them working on
' form-level fields shared with the form's other parts. A notify timer counts down the time booked
' at one rate and auto-clicks btnIn once time runs out, while Timerpromo recalculates hours, a
' time-weighted rate and the promo-discounted bill on each tick. Customer names are reloaded from
' the Passname table after a new customer is added or on refresh. The misc-sales total for the
' current transaction is read once TimerItems is allowed to run (timeritemflag 0), and any change
' to its label is sent over the network stream. KeyPress filters and select-all helpers guard the
' input boxes.
Imports System.IO.Ports

Imports System.Math
Imports System.Data
Imports System
Imports System.Windows.Forms
Imports System.text
Imports System.Net.Sockets
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts consecutive notify ticks spent at or past zero; every other branch resets it to 0, so
    ''' btnIn is auto-clicked only on the second such tick in a row.
    ''' </summary>
    Dim l As Integer

    ''' <summary>
    ''' Each tick rebuilds the countdown display for the higher rate from the booked minutes
    ''' (inttnotify25) and the seconds used so far (tcounts25), then mirrors it into lblnotifyall;
    ''' any exception is swallowed so a bad tick leaves the display as it was.
    ''' </summary>
    Private Sub Timernotify25_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timernotify25.Tick
        Try

            If Rbn25.Checked = True Then 'if radiobutton is checked issue notifier

                ' A zero booking blanks the box, the next step turns the blank into "0", and with
                ' the timer running the "0" branch shows "Open Time" and stops the timer.
                If inttnotify25 = 0 Then
                    txtnotifyminutes25.Text = Nothing
                    Timernotify25.Stop()
                End If

                If txtnotifyminutes25.Text = Nothing Then 'change blank value to 0
                    txtnotifyminutes25.Text = 0
                    txtnotifyminutes25.SelectAll()
                End If

                ' Booked seconds minus used seconds, plus one; with 30 minutes booked and 1500 s
                ' used, 1800 - 1500 + 1 = 301, which lands in the 5–15 minute band.
                intnotifybalance25 = inttnotify25 * 60 - tcounts25 + 1 'calculate remaining time before time's up

                If btnIn.Text = "Pause" Then 'if btnin is pause then timer is active
                    ' The bands are checked in order: 1–300 s is the gold alert, 301–900 s
                    ' turquoise, above 900 s blue, and 0 or below is "Time's Up".
                    If txtnotifyminutes25.Text = "0" Then
                        l = 0
                        lblnotify25.ForeColor = Color.Black
                        Lblwarning.BackColor = Color.CornflowerBlue
                        btnIn.BackColor = Color.CornflowerBlue
                        Lblwarning.Text = "Open Time"
                        lblnotify25.Text = ""
                        Timernotify25.Stop()
                    ElseIf intnotifybalance25 > 0 And intnotifybalance25 <= 300 And txtnotifyminutes25.Text <> Nothing Then 'when timer is <5 minutes go into alert mode
                        l = 0
                        Lblwarning.BackColor = Color.Goldenrod
                        btnIn.BackColor = Color.Goldenrod
                        Lblwarning.Text = "Less than 5 minutes left"
                        lblnotify25.Text = secondstotime(intnotifybalance25 - 0.5)
                    ElseIf intnotifybalance25 > 300 And intnotifybalance25 <= 900 And txtnotifyminutes25.Text <> Nothing Then 'if timer is >5 but <15 minutes go into normal mode
                        l = 0
                        lblnotify25.ForeColor = Color.Black
                        Lblwarning.BackColor = Color.Turquoise
                        btnIn.BackColor = Color.Turquoise
                        Lblwarning.Text = "Less than 15 minutes left"
                        lblnotify25.Text = secondstotime(intnotifybalance25 - 0.5)
                    ElseIf intnotifybalance25 > 900 And txtnotifyminutes25.Text <> Nothing Then 'if timer is >15 minutes go into normal mode
                        l = 0
                        lblnotify25.ForeColor = Color.Black
                        Lblwarning.BackColor = Color.CornflowerBlue
                        btnIn.BackColor = Color.CornflowerBlue
                        Lblwarning.Text = "More than 15 minutes left"
                        lblnotify25.Text = secondstotime(intnotifybalance25 - 0.5)
                    ElseIf intnotifybalance25 <= 0 Then 'if timer is zero go back into normal mode
                        lblnotify25.ForeColor = Color.Red
                        Lblwarning.Text = "Time's Up"
                        Lblwarning.BackColor = Color.Red
                        btnIn.BackColor = Color.Red
                        lblnotify25.Text = secondstotime(intnotifybalance25 - 0.5)
                        l = l + 1
                        ' With l reaching 2, the pause/resume handler is invoked as if btnIn had
                        ' been clicked; the text check repeats the outer one.
                        If btnIn.Text = "Pause" And l >= 2 Then
                            Btnin_Click(sender, e)
                            l = 0
                        End If
                    End If
                ElseIf btnIn.Text = "Resume" Then
                    Lblwarning.BackColor = Color.LightPink
                    Lblwarning.Text = "Timer Paused"
                    btnIn.BackColor = Color.LightPink
                End If
            Else 'turn off timer and remaining time when radiobutton is unchecked
                ' The label is cleared only when no minutes are entered, so a countdown stays
                ' visible after switching rates.
                If txtnotifyminutes25.Text = Nothing Then
                    lblnotify25.Text = ""
                End If

                Timernotify25.Stop()

            End If

            ' The shared label copies colour and text from whichever notify label was last
            ' updated.
            lblnotifyall.ForeColor = lblnotify25.ForeColor 'notification timer display
            lblnotifyall.Text = lblnotify25.Text
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The checked rate's notify box is enabled and its notify timer restarted; the other box is
    ''' disabled and its timer stops at its next tick.
    ''' </summary>
    Private Sub Rbn20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbn20.CheckedChanged, Rbn25.CheckedChanged
        txtnotifyminutes20.Enabled = Rbn20.Checked
        txtnotifyminutes25.Enabled = Rbn25.Checked
        If Rbn20.Checked Then
            Timernotify20.Stop()
            Timernotify20.Start()
        ElseIf Rbn25.Checked Then
            Timernotify25.Stop()
            Timernotify25.Start()
        End If
    End Sub


    ''' <summary>
    ''' ShowDialog blocks until the new-customer form closes, so the reload below already sees a
    ''' customer added there.
    ''' </summary>
    Private Sub btnnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Dim frmnew As New FormCustNew
        frmnew.ShowDialog()

        Dim myselectcommand As OleDb.OleDbCommand
        Dim myconnection1 As OleDb.OleDbConnection = New OleDb.OleDbConnection(myconnectionstringcust)
        Dim mydataAdapter1 As New OleDb.OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myconnection1.Open()

        myselectcommand = New OleDb.OleDbCommand("Select * from Passname order by CustomerName asc ", myconnection1)
        mydataAdapter1.SelectCommand = myselectcommand
        mydataAdapter1.Fill(myDataSet1, "Passname")

        ' The combo box keeps the Passname table as its data source and shows CustomerName, sorted
        ' ascending by the query.
        ComboBox1.DataSource = myDataSet1.Tables("Passname")
        ComboBox1.DisplayMember = "CustomerName"

        mydataAdapter1.Dispose()
        myDataSet1.Dispose()
        myconnection1.Close()

    End Sub


    ''' <summary>
    ''' Changing to a different customer stops the promo timer and blanks every promo and usage
    ''' figure, so no totals from the previous customer remain on screen.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged


        ' comboboxtemp is emptied here, so later selections keep triggering this reset until
        ' something stores a name in it again.
        If comboboxtemp <> ComboBox1.Text Then
            Timerpromo.Stop()
            comboboxtemp = ""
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
            ' The amount passed to the client is reset to "0" rather than blank, unlike the
            ' display labels.
            lblPromoDiscountAmounttoclient.Text = "0"

        End If

    End Sub

    Private Sub txtpassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpassword.KeyPress

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            btnSubmit.Focus()
            ' Enter submits straight away by calling the submit handler with this key event.
            btnsubmit_Click(sender, e)
        End If

        ' Codes 32–47, 58–63, 91–96 and 123–255 are rejected. Codes below 32 (Enter, Backspace),
        ' 48–57, 64–90 and 97–122 pass through.
        Select Case Asc(e.KeyChar)
            Case 32 To 47, 58 To 63, 91 To 96, 123 To 255
                MsgBox("Please use alphanumeric characters only.", 64, "ZenraVex")
                e.Handled = True
                Return
        End Select

    End Sub

    ''' <summary>
    ''' Any key press, rejected or not, restarts the notify timer for the lower rate; the same
    ''' character filter applies, so letters are accepted too.
    ''' </summary>
    Private Sub txtnotifyminutes20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnotifyminutes20.KeyPress
        Timernotify20.Start()

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            txtnotifyminutes20.Focus()
        End If

        Select Case Asc(e.KeyChar)
            Case 32 To 47, 58 To 63, 91 To 96, 123 To 255
                MsgBox("Invalid character used.", 64, "ZenraVex")
                e.Handled = True
                Return
        End Select

    End Sub

    Private Sub txtnotifyminutes25_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnotifyminutes25.KeyPress
        Timernotify25.Start()

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            txtnotifyminutes25.Focus()
        End If

        Select Case Asc(e.KeyChar)
            Case 32 To 47, 58 To 63, 91 To 96, 123 To 255
                MsgBox("Invalid character used.", 64, "ZenraVex")
                e.Handled = True
                Return
        End Select

    End Sub

    ''' <summary>
    ''' Recalculates hours and billing for the selected customer every tick. Several values used
    ''' near the top (taccumpresentall, dblAmountallafterpromo) are only updated further down, so
    ''' they still hold the previous tick's results when first read.
    ''' </summary>
    Private Sub Timerpromo_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timerpromo.Tick

        ' Counts whole cycles of promoindex + 1 hours; with promoindex 10 and 32.25 hours present,
        ' Int(32.25 / 11) = 2.
        intpromocount = Int((taccumpresentall) / (promoindex + 1))
        Dim freehourstart, freehourend As Integer
        ' freehourstart and freehourend bracket the last hour of the current cycle, 32 and
        ' 33 in the example above; during that hour the charge stays frozen, so that hour is
        ' free.
        freehourstart = (promoindex + 1) * (intpromocount + 1) - 1
        freehourend = (promoindex + 1) * (intpromocount + 1)
        ' Average hourly rate weighted by seconds spent at each rate; 1800 s at 20 and 1800 s at
        ' 25 give 0.5 * 20 + 0.5 * 25 = 22.5.
        dbldiscountindex = tcounts20 / (tcounts20 + tcounts25) * ratelow + tcounts25 / (tcounts20 + tcounts25) * ratehigh

        ' Differences under 0.03 are shown as blank; larger ones are rounded to whole pesos with
        ' Math.Round's default half-to-even rule, then formatted with "N".
        If dblAmountall - dblAmountallafterpromo < 0.03 Then
            lblPromoDiscountAmount.Text = ""
            lblPromoDiscountAmounttoclient.Text = ""
        Else
            lblPromoDiscountAmounttoclient.Text = (Round(dblAmountall - dblAmountallafterpromo, 0))
            lblPromoDiscountAmount.Text = "P " + (Round(dblAmountall - dblAmountallafterpromo, 0)).ToString("N")
        End If

        lbl20.Text = ratelow
        lbl25.Text = ratehigh

        Label1.Text = "P " & ratelow & " / Hr"
        Label2.Text = "P " & ratehigh & " / Hr"

        ' Seconds are converted to hours and added to the stored totals; 900 s adds 0.25 hours.
        taccumpresent20 = taccumprevious20 + tcounts20 / 3600 'present hours accumulated
        taccumpresent25 = taccumprevious25 + tcounts25 / 3600
        taccumpresentall = taccumpresent20 + taccumpresent25

        Label17.Text = secondstotime(taccumpresent20 * 3600)
        Label18.Text = secondstotime(taccumpresent25 * 3600)

        lblPresentUsageAmount.Text = secondstotime(tcountsall)
        lblPreviousDiscountAmount.Text = "P " + dblaccumulateddiscount.ToString("n")
        lblPresentHoursAccumulatedAmount.Text = secondstotime(taccumpresentall * 3600)

        ' Below promoindex hours no discount applies. At exactly promoindex hours neither branch
        ' runs and the previous amounts stay.
        If taccumpresentall < promoindex Then
            dblAmountallafterpromo = dblAmountall
            Label19.Text = ""
        ElseIf taccumpresentall > promoindex Then

            ' Inside the free hour the bill is taken at freehourstart rather than at the
            ' present hours, so it does not grow until freehourend.
            If taccumpresentall >= freehourstart And taccumpresentall <= freehourend Then

                ' When the truncated previous hours plus one are a multiple of promoindex + 1,
                ' cycles are counted from the previous total instead; previous 21.7 becomes 21,
                ' and with freehourstart 32, (32 - 21) / 11 = 1.
                If (Int(taccumpreviousall) + 1) Mod (promoindex + 1) = 0 Then
                    taccumpreviousall = Int(taccumpreviousall)
                    intpromocount = (freehourstart - Int(taccumpreviousall)) / (1 + promoindex)
                End If
                ' During a grace period nothing is billed and no promo hours are recorded.
                If intGracePeriodCountDown > 0 Then
                    dblAmountallafterpromo = 0
                    promohoursavailed = 0
                Else
                    ' Billable hours are the hours up to freehourstart, minus one free hour per
                    ' completed cycle, minus previous hours; with 32, 2 cycles and 10 previous
                    ' hours, 20 * 22.5 = 450.
                    dblAmountallafterpromo = (freehourstart - intpromocount - taccumpreviousall) * dbldiscountindex
                    tpromoavailed = intpromocount
                    ' Free time runs out at freehourend; with promoindex 10, 2 cycles and
                    ' 32.25 hours present, (10 * 3 + 3) - 32.25 = 0.75 hours, shown as 45
                    ' minutes.
                    Label19.Text = "Promo Time Left : " + secondstotime(((promoindex) * (intpromocount + 1) + (intpromocount + 1)) * 3600 - taccumpresentall * 3600)

                    ' Promo hours are the tick counts in hours minus the billed hours; 80100 s
                    ' (22.25 h) with 450 billed at 22.5 gives 22.25 - 20 = 2.25.
                    promohoursavailed = ((tcounts20 + tcounts25) / 3600) - (dblAmountallafterpromo / dbldiscountindex)
                    promohoursavailed = Round(promohoursavailed, 3)
                End If

            Else
                If (Int(taccumpreviousall) + 1) Mod (promoindex + 1) = 0 Then
                    taccumpreviousall = Int(taccumpreviousall)
                    intpromocount = (freehourstart - Int(taccumpreviousall)) / (1 + promoindex)
                End If


                If intGracePeriodCountDown > 0 Then
                    dblAmountallafterpromo = 0
                    promohoursavailed = 0
                Else
                    ' Outside the free hour billing follows present hours; with 30.5 present, 2
                    ' cycles and 10 previous, (30.5 - 2 - 10) * 22.5 = 416.25.
                    dblAmountallafterpromo = (taccumpresentall - intpromocount - taccumpreviousall) * dbldiscountindex
                    tpromoavailed = intpromocount
                    Label19.Text = "Promo Time Left : " + secondstotime(0)

                    promohoursavailed = ((tcounts20 + tcounts25) / 3600) - (dblAmountallafterpromo / dbldiscountindex)
                    promohoursavailed = Round(promohoursavailed, 3)
                End If

            End If

            ' Subtracting free hours can push the amount below zero, so it is clamped to 0.
            If dblAmountallafterpromo < 0 Then
                dblAmountallafterpromo = 0
            End If

        End If
    End Sub


    ''' <summary>
    ''' Reloads the customer list with the same sorted query used after adding a customer.
    ''' </summary>
    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Dim myselectcommand As OleDb.OleDbCommand
        Dim myconnection1 As OleDb.OleDbConnection = New OleDb.OleDbConnection(myconnectionstringcust)
        Dim mydataAdapter1 As New OleDb.OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myconnection1.Open()

        myselectcommand = New OleDb.OleDbCommand("Select * from Passname order by CustomerName asc ", myconnection1)
        mydataAdapter1.SelectCommand = myselectcommand
        mydataAdapter1.Fill(myDataSet1, "Passname")

        ComboBox1.DataSource = myDataSet1.Tables("Passname")
        ComboBox1.DisplayMember = "CustomerName"

        mydataAdapter1.Dispose()
        myDataSet1.Dispose()
        myconnection1.Close()

    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged

    End Sub


    ''' <summary>
    ''' Runs as a one-shot query: while timeritemflag is 1 every tick does nothing and the timer
    ''' keeps running; on the first tick with the flag at 0 the total is read and the timer stops.
    ''' </summary>
    Private Sub TimerItems_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerItems.Tick

        If timeritemflag = 0 Then

            Dim myselectcommand As OleDb.OleDbCommand
            Dim myconnection1 As OleDb.OleDbConnection = New OleDb.OleDbConnection(myconnectionstringtime)
            Dim mydataAdapter1 As New OleDb.OleDbDataAdapter
            Dim myDataSet1 As New DataSet

            myconnection1.Open()

            myselectcommand = New OleDb.OleDbCommand("Select SUM(itemtotal+itemtotal2+itemtotal3+itemtotal4+itemtotal5)as itempriceall from Timer where (TextTNUM = ?) ", myconnection1)
            ' OleDb binds the ? placeholder by position, not by name. Val keeps only the leading
            ' number of the label, so "00123" is sent as "123".
            myselectcommand.Parameters.AddWithValue("@TextTNUM", CStr(Val(lbltransaction.Text)))
            mydataAdapter1.SelectCommand = myselectcommand
            myDataSet1.Clear()
            mydataAdapter1.Fill(myDataSet1, "Timer")

            lblmiscsalesamounttemp.DataBindings.Clear()
            ' The sum is read back through the bound label; with no matching rows the label is
            ' blank and Val gives 0.
            lblmiscsalesamounttemp.DataBindings.Add(New Binding("Text", myDataSet1, "Timer.itempriceall"))
            dblitemsamount = Val(lblmiscsalesamounttemp.Text)
            lblMiscSalesAmount.Text = "P " + (Val(lblmiscsalesamounttemp.Text)).ToString("N")
            mydataAdapter1.Dispose()
            myDataSet1.Dispose()
            myselectcommand.Dispose()
            myconnection1.Close()

            TimerItems.Stop()
        End If

    End Sub

    ''' <summary>
    ''' Raising timeritemflag first keeps TimerItems from querying while the misc-sale dialog is
    ''' open; the total is only read once the flag is back at 0.
    ''' </summary>
    Private Sub btnMiscSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiscSales.Click
        timeritemflag = 1
        TimerItems.Start()

        transnum = CInt(Val(lbltransaction.Text))
        frmmSales = New FormMiscSale
        frmmSales.ShowDialog()
        frmmSales.lbltransactions1.Text = lbltransaction.Text
        TimerItems.Start()
    End Sub

    ''' <summary>
    ''' Enter in the customer box moves to the password box with its text selected; the same
    ''' character filter as the password box applies.
    ''' </summary>
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            txtpassword.SelectAll()
            txtpassword.Focus()
        End If

        Select Case Asc(e.KeyChar)
            Case 32 To 47, 58 To 63, 91 To 96, 123 To 255
                MsgBox("Please use alphanumeric characters only.", 64, "ZenraVex")
                e.Handled = True
                Return
        End Select
    End Sub


#Region "Client"

    ''' <summary>
    ''' Keeps only the latest received message; each arrival overwrites returnedData.
    ''' </summary>
    Private Sub OnDataArrival(ByVal vMsg As String)
        returnedData = vMsg
    End Sub

#End Region

#Region "Textbox Interaction"

    ''' <summary>
    ''' Selecting everything on click lets the next keystroke replace the whole value.
    ''' </summary>
    Private Sub txtnotifyminutes20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtnotifyminutes20.MouseDown
        txtnotifyminutes20.SelectAll()
        txtnotifyminutes20.Focus()
    End Sub

    Private Sub txtnotifyminutes25_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtnotifyminutes25.MouseDown
        txtnotifyminutes25.SelectAll()
        txtnotifyminutes25.Focus()
    End Sub

    Private Sub txtpassword_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtpassword.MouseDown
        txtpassword.SelectAll()
        txtpassword.Focus()
    End Sub

    Private Sub txtpassword_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpassword.Enter
        txtpassword.SelectAll()
        txtpassword.Focus()
    End Sub

#End Region

    ''' <summary>
    ''' Each close sits in its own Try so a failure closing Client, for example when no connection
    ''' was made, still lets Stream be closed.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            Client.Close()
        Catch ex As Exception
        End Try

        Try
            Stream.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Form1_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' A "cancel" or "out" tag keeps the form visible once and is then cleared; any other loss
        ' of focus hides the form.
        If Me.Tag = "cancel" Or Me.Tag = "out" Then
            Me.Tag = ""
        Else
            Me.Hide()
        End If
    End Sub

    Private Sub lblMiscSalesAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMiscSalesAmount.TextChanged
        If networkcontrol = "on" Then
            Try

                ' Disposing the BinaryWriter would close Stream, so it is left open. Write(String)
                ' sends a length-prefixed string, here "miscamount" followed by the amount, and
                ' only when the label's text actually changes.
                Dim bWrite As New BinaryWriter(Stream)
                bWrite.Write("miscamount" & dblitemsamount)

            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
