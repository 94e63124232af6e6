' Menu handlers of the main form that work on an indexed array of timer forms (frm) and on the OLE
' DB database behind myconnectionstringtime. The transfer handler moves a session from a source
' timer form to a destination one. It first checks the source form's state. With networking on and
' a source other than 101, it hands the move to the source form's sendout. Otherwise it renames
' the Timer row's ComputerName, logs a Transfer row, and rebinds the destination form to that row
' before the two forms run transferout and transferreload. Pause, resume and the send items loop
' over indexes 1 to nc, the send items only where connectionflag is 1. Logout locks buttons and
' menus, and Timerunlock lifts the lock once unlockcnt becomes 1.
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Math

Imports System.Data.SqlClient 
Imports System.Drawing.Printing



Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    


    ''' <summary>
    ''' The dialog runs first, then transferokflag, sourcecomp and destinationcomp are read. The
    ''' source index goes into i and the destination into j, and both index frm directly. Index 101
    ''' gets special handling in both roles.
    ''' </summary>
    Private Sub mnuTransfer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTransfer.Click
        Try
            ' show available computers for transfer user selection

            Dim transferform As New FormTransferComputer

            transferform.ShowDialog()

            ' A transferokflag of 0 after the dialog ends the transfer with nothing changed. The
            ' local path sets it back to 0 at its end.
            If transferokflag = 0 Then Exit Sub

            Dim i, j As Integer
            Dim ctrl As Control

            i = sourcecomp
            j = destinationcomp


            ' Each of these four checks refuses the source and returns before any data is touched:
            ' a free session, a grace period, a timer still running (its btnIn offers "Pause"), or
            ' a disabled btnOut.
            If frm(i).lbltransactiontype.Text = "FreeSession" Then
                MsgBox("Source timer number selected is in free session. Please logout this timer instead.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If

            If frm(i).lblamountbig.Tag = "Grace Period" Then
                MsgBox("Source timer number selected is still in grace period. Please logout this timer instead.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If

            If frm(i).btnIn.Text = "Pause" Then
                MsgBox("Please pause timer of Computer " & i & ".", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If

            If frm(i).btnOut.Enabled = False Then
                MsgBox("Computer " & i & " is not yet ready for transfer. Please try again.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If

            ' tnuma is kept for the Transfer row written later. Val turns non-numeric text into 0.
            tnuma = Val(frm(i).lbltransaction.Text)


            ' With i = 101, the And part is False, so AndAlso never reads connectionflag(101).
            ' Example: i = 3, networkcontrol "on", connectionflag(3) = 0 enters this branch.
            If i <> 101 And networkcontrol = "on" AndAlso connectionflag(i) = 0 Then

                ' An unconnected source may not move to 101, so that case stops before the user is
                ' asked.
                If j = 101 Then
                    MsgBox("Cannot transfer to Computer 101 when Source computer number is not connected.", MsgBoxStyle.Information, "ZenraVex")
                    Exit Sub
                End If

                ' Yes stops here and waits for the connection. No marks the transfer as forced and
                ' writes an activity row.
                If MsgBox("Computer " & i & " is not connected. Wait for connection?" & vbCrLf & vbCrLf & "(Press 'No' to transfer anyway.)", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.Yes Then
                    Exit Sub
                Else
                    ' The value 11 tells the network block below to skip sendout, and that block
                    ' then sets the flag to 1.
                    oktotransfersourceflag = 11

                    ' The counter is raised before the insert, so each activity row gets a new
                    ' EntryNumber. mnunote uses the same counter.
                    intEmpLogEntryNumber += 1
                    Dim strempname As String = employname & " - timer " & i & " transfer not connected to client : TNUM = " & frm(i).lbltransaction.Text

                    Dim myConnectionemplog As OleDbConnection
                    Dim myCommandemplog As OleDbCommand

                    myConnectionemplog = New OleDbConnection(myconnectionstringtime)
                    myConnectionemplog.Open()

                    ' Single quotes in the text are doubled so the SQL literal stays closed. The
                    ' in and out columns both get the current time.
                    myCommandemplog = New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES ('" & Replace(strempname, "'", "''") & "','" & Now & "','" & Now.ToShortTimeString & "','" & Now & "','" & Now.ToShortTimeString & "','" & intEmpLogEntryNumber & "')", myConnectionemplog)
                    myCommandemplog.ExecuteNonQuery()
                    myCommandemplog.Dispose()
                    myConnectionemplog.Close()
                End If

            End If
            'timer changed here _ 10/6/05
            If i <> 101 And networkcontrol = "on" Then
                ' With networking on and a source other than 101, the move ends in this block and
                ' the database steps below never run. The destination, unless it is 101, gets the
                ' "transfer" tag first.
                If j <> 101 Then

                    frm(j).lbltransaction.Tag = "transfer"

                End If

                If oktotransfersourceflag <> 11 Then
                    ' sendout is called only for a normal transfer, not after the user chose
                    ' "transfer anyway".
                    frm(i).sendout()
                Else
                    oktotransfersourceflag = 1
                End If

                ' transferokflag is not reset on this path.
                Exit Sub
            End If

            'end timer
            Dim sourcestring As String
            Dim destinationstring As String
            ' These strings must match the Timer table's ComputerName values. For example, i = 3
            ' and j = 7 give "Computer 3" and "Computer 7".
            sourcestring = "Computer " & i
            destinationstring = "Computer " & j


            Dim myConnection3 As OleDbConnection
            Dim myDataAdapter3 As OleDbDataAdapter
            Dim myCommand3 As OleDbCommand
            Dim myDataset3 As DataSet
            myConnection3 = New OleDbConnection(myconnectionstringtime)
            myDataAdapter3 = New OleDbDataAdapter
            myDataset3 = New DataSet


            myConnection3.Open()
            ' Create the DataAdapter and DataSet.
            myCommand3 = New OleDbCommand("Select ComputerName from Timer", myConnection3)

            ' Set the properties for the data adapter.
            myDataAdapter3.SelectCommand = myCommand3
            myDataAdapter3.Fill(myDataset3, "Timer")

            ' Renaming the source row's ComputerName to the destination moves the session. The
            ' select by destination name below relies on this update having run first.
            myCommand3 = New OleDbCommand("Update Timer Set ComputerName = '" & destinationstring & "', TransferTag = 'transfer' where ComputerName = '" & sourcestring & "'", myConnection3)

            myCommand3.ExecuteNonQuery()
            myCommand3.Dispose()
            myDataset3.Dispose()
            myDataAdapter3.Dispose()
            myConnection3.Close()

            'enter into table transfer
            Dim myConnection5 As OleDbConnection
            Dim myCommand5 As OleDbCommand


            myConnection5 = New OleDbConnection(myconnectionstringtime)

            myConnection5.Open()

            ' tnuma is stored twice, as Tnum and as TextTNUM, together with both computer names,
            ' the time and the employee.
            myCommand5 = New OleDbCommand("INSERT INTO Transfer(Tnum,TextTNUM,SourceComputer,DestinationComputer,DateTransfer,TimeTransfer,Empname) VALUES ('" & tnuma & "','" & tnuma & "','" & sourcestring & "','" & destinationstring & "','" & Now & "','" & Now.ToShortTimeString & "','" & Replace(employname, "'", "''") & "')", myConnection5)

            myCommand5.ExecuteNonQuery()

            myCommand5.Dispose()
            myConnection5.Close()
            'end enter into table transfer


            'load up computer j


            'open connection to datebase and fetch record    

            Dim myConnection2 As OleDbConnection
            Dim myDataAdapter2 As OleDbDataAdapter
            Dim myCommand2 As OleDbCommand
            Dim myDataset2 As DataSet
            myConnection2 = New OleDbConnection(myconnectionstringtime)
            myDataAdapter2 = New OleDbDataAdapter
            myDataset2 = New DataSet
            myDataset2.Clear()

            ' This fetches the row just renamed. Its columns are bound into frm(j) below, and the
            ' dataset stays open until those bindings are cleared.
            myCommand2 = New OleDbCommand("Select * from Timer where (ComputerName='" & destinationstring & "')", myConnection2)
            myDataAdapter2.SelectCommand = myCommand2
            myDataAdapter2.Fill(myDataset2, "Timer")

            ' Any other destination reuses the form already in frm(j).
            If j = 101 Then 'load computer 101
                ' The form for Computer 101 is built fresh as an MDI child whenever it is the
                ' destination; the idle one it replaces, if any, is disposed.
                If frm(101) IsNot Nothing Then frm(101).Dispose()
                frm(101) = New Form1
                frm(101).MdiParent = Me
            End If

            ' Both forms lose their old bindings before new ones are added. Windows Forms raises
            ' an error when a second binding targets a property that is already bound.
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
            'added 12/28/04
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
            'added 12/28/04
            frm(j).ComboBox1.DataBindings.Clear()
            frm(j).lbltransaction.DataBindings.Clear()
            frm(j).lbltransactiontype.DataBindings.Clear()
            frm(j).lblemplogin.DataBindings.Clear()

            frm(j).Text = "Computer " & j


            ' lbltransaction gets two bindings: Text to Tnum, and Tag to TransferTag.
            frm(j).lbltransaction.DataBindings.Add(New Binding("Text", myDataset2, "Timer.Tnum")) 'added 
            frm(j).lblcompnametemp.DataBindings.Add(New Binding("Text", myDataset2, "Timer.ComputerName"))
            ' lblcompname is copied once from the bound label, so later changes to the row do not
            ' reach it.
            frm(j).lblcompname.Text = frm(j).lblcompnametemp.Text
            frm(j).lblrbn.DataBindings.Add(New Binding("Tag", myDataset2, "Timer.RadioState"))
            frm(j).lbltimecounts20.DataBindings.Add(New Binding("Text", myDataset2, "Timer.TimeCounts20"))
            frm(j).lbltimecounts25.DataBindings.Add(New Binding("Text", myDataset2, "Timer.TimeCounts25"))
            frm(j).lblpauserestores.DataBindings.Add(New Binding("Text", myDataset2, "Timer.DatePaused"))
            frm(j).lblbtnintemp.DataBindings.Add(New Binding("Text", myDataset2, "Timer.BtnInState"))
            frm(j).txtnotifyminutes20.DataBindings.Add(New Binding("Text", myDataset2, "Timer.notifyminutes20"))
            frm(j).txtnotifyminutes25.DataBindings.Add(New Binding("Text", myDataset2, "Timer.notifyminutes25"))
            frm(j).lblmiscsalesamounttemp.DataBindings.Add(New Binding("Text", myDataset2, "Timer.OtherItemsTemp"))
            frm(j).lblin1.DataBindings.Add(New Binding("Text", myDataset2, "Timer.datein"))
            'added 12/28/04
            frm(j).ComboBox1.DataBindings.Add(New Binding("Text", myDataset2, "Timer.customername"))
            frm(j).lbltransaction.DataBindings.Add(New Binding("Tag", myDataset2, "Timer.TransferTag"))
            frm(j).lbltransactiontype.DataBindings.Add(New Binding("Text", myDataset2, "Timer.TransactionType"))
            frm(j).lblemplogin.DataBindings.Add(New Binding("Text", myDataset2, "Timer.EmpName"))

            If j = 101 Then 'load computer 101

                ' For destination 101, the main form's direct child named "Button101" is stored in
                ' MyButton(101) and tagged "open". Only top-level controls of the main form are
                ' searched.
                For Each ctrl In Me.Controls
                    If ctrl.Name = "Button" & j Then
                        MyButton(j) = ctrl
                        MyButton(j).Tag = "open" 'added 
                        Exit For
                    End If
                Next
            End If

            ' The destination is marked "in" and the source cleared. outflag becomes "out" for the
            ' source and for any destination other than 101.
            inflag(j) = "in"
            inflag(i) = ""

            If j <> 101 Then
                outflag(j) = "out"
            End If
            outflag(i) = "out"
            frm(j).Location = New Point(0, 0)

            ' transferout and transferreload run while the destination's controls still carry the
            ' row's values through their bindings. The bindings on both forms are cleared only
            ' after these calls and after the source is hidden.
            frm(j).Show()
            frm(i).transferout()
            frm(j).transferreload()

            frm(i).Hide()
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
            'added 12/28/04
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
            'added 12/28/04
            frm(j).ComboBox1.DataBindings.Clear()
            frm(j).lbltransaction.DataBindings.Clear()
            frm(j).lbltransactiontype.DataBindings.Clear()
            frm(j).lblemplogin.DataBindings.Clear()

            'dispose of everything else.
            myCommand2.Dispose()
            myDataset2.Dispose()
            myDataAdapter2.Dispose()
            myConnection2.Close()
            ' The tag is set after the bindings are cleared, so "transfer" stays on as a plain
            ' value.
            frm(j).lbltransaction.Tag = "transfer"
            transferokflag = 0

        Catch myerror As Exception
            ' The full exception text is shown. Any steps that ran before the error stay done; for
            ' example, the Timer row may already be renamed.
            MsgBox(myerror.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The main form is disabled during the loop. Each form whose btnIn offers "Pause" and is not
    ''' in a grace period gets the same Btnin_Click as a button press.
    ''' </summary>
    Private Sub mnuPauseAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPauseAll.Click

        Me.Enabled = False

        For idx As Integer = 1 To nc
            ' The empty Catch drops an error for one index, so the loop goes on to the next form.
            Try
                If frm(idx).btnIn.Text = "Pause" Then
                    If frm(idx).lblamountbig.Tag <> "Grace Period" Then   'added 12/25/04
                        frm(idx).Btnin_Click(sender, e) ' pause customer timer
                    End If
                End If
            Catch
            End Try

        Next

        Me.Enabled = True

    End Sub
    ''' <summary>
    ''' Pause All stays disabled until Timerpauseallenable's first tick turns it back on. Every form
    ''' whose btnIn offers "Resume" is clicked, and the grace period is not checked here.
    ''' </summary>
    Private Sub mnuResumeAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuResumeAll.Click
        mnuPauseAll.Enabled = False

        Me.Enabled = False


        'added for rbn button
        Timerpauseallenable.Start()

        For idx As Integer = 1 To nc
            Try
                If frm(idx).btnIn.Text = "Resume" Then
                    frm(idx).Btnin_Click(sender, e) ' resume customer timer
                End If
            Catch
            End Try

        Next

        Me.Enabled = True

    End Sub
    ''' <summary>
    ''' A new FormCustInfo is created for each use. ShowDialog blocks, so Focus runs only after the
    ''' dialog has closed.
    ''' </summary>
    Private Sub mnuCustInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCustInfo.Click
        frmCi = New FormCustInfo



        frmCi.ShowDialog()

        frmCi.Focus()


    End Sub

    ''' <summary>
    ''' logoutflag goes to 0 and frmb is raised before the modal login dialog opens. After that
    ''' dialog, Timerunlock starts and waits for unlockcnt to reach 1.
    ''' </summary>
    Private Sub mnuLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLogin.Click

        logoutflag = 0


        'give frmb control for loginform
        frmb.BringToFront()
        frmb.Label1.BringToFront()

        frmRelogin = New FormLogin2

        frmRelogin.ShowDialog()

        Timerunlock.Start()


    End Sub

    ''' <summary>
    ''' Logout sets logoutflag to 1 and clears the employee name. It stamps DateOut and TimeOut on
    ''' this session's EmpLogin row, then disables the timer buttons and menus and leaves only Login
    ''' enabled.
    ''' </summary>
    Private Sub mnuLogOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLogOut.Click

        logoutflag = 1
        'added-- remove name in label1
        employname = ""

        'put all buttons disabled


        'lock all timer forms so that no user messes with the timers.  Allowable functionality: pausing timer, close form and logout

        frmb.BringToFront()

        Dim ctrl As New Control



        Dim datenow1 As DateTime


        datenow1 = Now


        Dim myConnection As OleDbConnection
        Dim timeoutstring As String
        timeoutstring = datenow1.ToShortTimeString


        Dim myCommand As OleDbCommand


        myConnection = New OleDbConnection(myconnectionstringtime)
        myConnection.Open()

        ' The row is found by DateIn, matched as an Access date literal between # marks, and by
        ' TimeIn, matched as text. If no row matches, nothing is updated and no error is raised.
        myCommand = New OleDbCommand("Update Emplogin Set DateOut = '" & datenow1 & "',TimeOut = '" & timeoutstring & "' where (DateIn = #" & Module1.timelogin & "# and TimeIn= '" & strtimelogin & "')", myConnection)

        myCommand.ExecuteNonQuery()
        myCommand.Dispose()
        myConnection.Close()


        ' For each cc from 1 to nc, the top-level control named "Button" & cc is disabled. For
        ' example, cc = 2 looks for "Button2".
        For cc = 1 To nc

            For Each ctrl In Me.Controls 'Look for Each control in the form
                If ctrl.Name = "Button" & cc Then
                    ctrl.Enabled = False
                    Exit For
                End If
            Next
        Next
        ' Button101 is outside the 1 to nc range, so it is disabled separately.
        Button101.Enabled = False

        mnuEdit.Enabled = False
        mnuTools.Enabled = False
        mnuView.Enabled = False

        mnuLogin.Enabled = True
        mnuLogOut.Enabled = False
        mnuSalesForm.Enabled = False

    End Sub

    ''' <summary>
    ''' Owner always passes. Any other user needs adminemployees set to a nonzero value and must be
    ''' "Admin". For example, Admin with adminemployees 0 is told to use Owner.
    ''' </summary>
    Private Sub mnuEmployees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmployees.Click

        If employname <> "Owner" Then


            If adminemployees = 0 Then
                MsgBox("Please log in using 'Owner' account.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If

            If employname <> "Admin" Then
                MsgBox("Please log in using 'Owner' or 'Admin' account.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If

        End If

        frmAdminpassword = New FormPass
        ' The Tag names the task that FormPass handles after the password.
        frmAdminpassword.Tag = "employees" 'added 12/16/06
        frmAdminpassword.ShowDialog()

    End Sub

    ''' <summary>
    ''' The timer keeps ticking until unlockcnt is 1. It then enables the buttons and menus that
    ''' logout disabled, calls unlock(0), swaps Login for Logout and stops itself.
    ''' </summary>
    Private Sub Timerunlock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerunlock.Tick

        'unlock start press  login menu- selectccc--- login window (enter password)--password ok---unlockcnt = 1---

        ' unlock all  buttons on mainform and  un prevent others from timerforms (transfer button, memogrid edits) just unlock and logout functions

        If unlockcnt = 1 Then

            Label1.Text = employname
            For cc = 1 To nc
                For Each ctrl In Me.Controls
                    If ctrl.Name = "Button" & cc Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
            Next
            Button101.Enabled = True
            mnuEdit.Enabled = True
            mnuView.Enabled = True
            mnuTools.Enabled = True

            unlock(0)

            mnuLogOut.Enabled = True
            mnuSalesForm.Enabled = True
            mnuLogin.Enabled = False
            Timerunlock.Stop()
        End If

    End Sub

    ''' <summary>
    ''' On each tick the employee label and the clock are refreshed. promoindex 0 or 1000000 shows
    ''' "None", and any other value, say 3, shows "Promo = 3 + 1".
    ''' </summary>
    Private Sub Timertime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timertime.Tick
        Label1.Text = employname
        Label2.Text = Now
        If promoindex = 0 Or promoindex = 1000000 Then
            lblpromo.Text = "Promo = None"
        Else
            lblpromo.Text = "Promo = " & promoindex & " + 1"

        End If


    End Sub

    ''' <summary>
    ''' The same Owner/Admin rule as mnuEmployees applies, here using adminrate.
    ''' </summary>
    Private Sub mnuRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRate.Click

        If employname <> "Owner" Then
            If adminrate = 0 Then
                MsgBox("Please log in using 'Owner' account.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If

            If employname <> "Admin" Then
                MsgBox("Please log in using 'Owner' or 'Admin' account.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If

        End If

        Dim myConnection3 As OleDbConnection

        Dim myDataAdapter3 As OleDbDataAdapter
        Dim myCommand3 As OleDbCommand
        Dim myDataset3 As DataSet
        myConnection3 = New OleDbConnection(myconnectionstringtime)
        myDataAdapter3 = New OleDbDataAdapter
        myDataset3 = New DataSet


        myConnection3.Open()

        myDataset3.Clear()
        myCommand3 = New OleDbCommand("Select * from Timer", myConnection3)
        myDataAdapter3.SelectCommand = myCommand3
        myDataAdapter3.Fill(myDataset3, "Timer")

        'if any timer records found
        If Me.BindingContext(myDataset3, "Timer").Count > 0 Then
            ' Every object is disposed and the connection closed on this early exit as well.
            MsgBox("Please log out all timers before changing rate settings.", MsgBoxStyle.Information, "ZenraVex")
            myDataset3.Dispose()
            myCommand3.Dispose()
            myDataAdapter3.Dispose()
            myConnection3.Close()
            Exit Sub
        End If


        myDataset3.Dispose()
        myCommand3.Dispose()
        myDataAdapter3.Dispose()
        myConnection3.Close()


        frmAdminpassword = New FormPass
        frmAdminpassword.Tag = "rate" 'added 12/25/04
        frmAdminpassword.ShowDialog()

    End Sub

  


    ''' <summary>
    ''' One handler serves both items. The sender picks both the permission flag passed to
    ''' adminallowed and the FormPass Tag.
    ''' </summary>
    Private Sub mnuItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItems.Click, mnuNetwork.Click
        ' FormPass opens FormAddItem for "items" and formSettingsIP for "network".
        If Not adminallowed(If(sender Is mnuItems, adminitems, adminnetwork), Me.Text) Then Exit Sub

        frmAdminpassword = New FormPass
        frmAdminpassword.Tag = If(sender Is mnuItems, "items", "network")
        frmAdminpassword.ShowDialog()
    End Sub

    Private Sub mnucloseclientprograms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucloseclientprograms.Click
        Dim frmCloseprog As New Formcloseprog
        frmCloseprog.ShowDialog()
    End Sub

    ''' <summary>
    ''' adminallowed with admindesktop decides whether FormDesktopLock opens.
    ''' </summary>
    Private Sub mnuhidedrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuhidedrive.Click
        If Not adminallowed(admindesktop, Me.Text) Then Exit Sub

        Dim frmDesktopLock As New FormDesktopLock
        frmDesktopLock.ShowDialog()
    End Sub

    Private Sub mnuCreateCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCreateCust.Click
        frmN = New FormCustNew
        frmN.ShowDialog()
    End Sub

    ''' <summary>
    ''' The third argument True overwrites existing copies. A missing source file raises an
    ''' exception here, and the message does not appear.
    ''' </summary>
    Private Sub mnubackupdb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnubackupdb.Click
        ' The same copies FormEmp makes when it closes.
        IO.File.Copy(AppDomain.CurrentDomain.BaseDirectory & "interocu.dll", AppDomain.CurrentDomain.BaseDirectory & "interobc.dll", True)
        IO.File.Copy(AppDomain.CurrentDomain.BaseDirectory & "interops.dll", AppDomain.CurrentDomain.BaseDirectory & "interobs.dll", True)
        IO.File.Copy(AppDomain.CurrentDomain.BaseDirectory & "interopt.dll", AppDomain.CurrentDomain.BaseDirectory & "interobt.dll", True)
        MsgBox("Database backup finished.", MsgBoxStyle.Information, Me.Text)
    End Sub

    Private Sub mnuCompactDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompactDatabase.Click
        ' The compacted copies replace the database files, so no session may be open, as for
        ' rate changes.
        Dim myDataset3 As New DataSet
        Dim myDataAdapter3 As New OleDbDataAdapter
        ' The connection is never opened here. Fill opens and closes it itself when it is handed a
        ' closed one.
        myDataAdapter3.SelectCommand = New OleDbCommand("Select * from Timer", New OleDbConnection(myconnectionstringtime))
        myDataAdapter3.Fill(myDataset3, "Timer")
        myDataAdapter3.Dispose()
        If myDataset3.Tables("Timer").Rows.Count > 0 Then
            MsgBox("Please log out all timers before compacting the database.", MsgBoxStyle.Information, Me.Text)
            Exit Sub
        End If

        compactandreplace()
        ' The finished message appears only when compactandreplace leaves compacterrorflag at 0.
        If compacterrorflag = 0 Then MsgBox("Finished compacting database.", MsgBoxStyle.Information, Me.Text)
    End Sub

    Private Sub mnusendsettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusendsettings.Click
        ' The Owner's password as it stands now; the start reads only the Admin's.
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        ' OLE DB parameters are positional, so the single "?" takes "Owner".
        da.SelectCommand = New OleDbCommand("Select EmployeePassword from Emppassname where EmpName = ?", New OleDbConnection(myconnectionstringtime))
        da.SelectCommand.Parameters.AddWithValue("?", "Owner")
        da.Fill(ds, "Emppassname")
        da.Dispose()
        ' The first returned row is used. With no Owner row, Rows(0) throws.
        ownerpassword = ds.Tables("Emppassname").Rows(0)("EmployeePassword").ToString
        ' Only clients with connectionflag 1 receive the settings.
        For idx As Integer = 1 To nc
            If connectionflag(idx) = 1 Then frm(idx).sendsettings()
        Next
    End Sub

    Private Sub mnusendsystemtime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusendsystemtime.Click
        For idx As Integer = 1 To nc
            If connectionflag(idx) = 1 Then frm(idx).sendsystime()
        Next
    End Sub

    ''' <summary>
    ''' Every account goes to every connected client, then the one account FormEmp last deleted.
    ''' </summary>
    Private Sub mnusendempnametoclients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusendempnametoclients.Click
        Dim myDataset As New DataSet
        Dim myDataAdapter As New OleDbDataAdapter
        myDataAdapter.SelectCommand = New OleDbCommand("Select * from Emppassname", New OleDbConnection(myconnectionstringtime))
        myDataAdapter.Fill(myDataset, "Emppassname")
        myDataAdapter.Dispose()

        For idx As Integer = 1 To nc
            If connectionflag(idx) = 1 Then
                For Each row As DataRow In myDataset.Tables("Emppassname").Rows
                    ' The shared fields are overwritten before each call, so every call sees one
                    ' row's name and password.
                    empnametosend = row("EmpName")
                    emppasstosend = row("EmployeePassword")
                    frm(idx).sendempnametoclients()
                Next
                ' The deletion goes to each connected client after all the names are sent.
                If senddeletenameflag = 1 Then frm(idx).deleteempnamefromclients()
            End If
        Next
        ' The flag is cleared even when no client was connected, so a pending deletion is sent
        ' during only one use of this item.
        senddeletenameflag = 0
    End Sub

    Private Sub mnudonotrun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnudonotrun.Click
        ' The fixed "serverdonotrun" command goes to each connected client.
        For idx As Integer = 1 To nc
            If connectionflag(idx) = 1 Then frm(idx).sendtoclient("serverdonotrun")
        Next
    End Sub

    ''' <summary>
    ''' nointernetaccess is 0 after Allow and 1 after Deny; the item of the current state is disabled,
    ''' as the load leaves them.
    ''' </summary>
    Private Sub mnuallowinternet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuallowinternet.Click, mnudenyinternet.Click
        ' One handler serves both items: Deny gives 1 and Allow gives 0.
        nointernetaccess = If(sender Is mnudenyinternet, 1, 0)
        Dim myConnection As New OleDbConnection(myconnectionstringtime)
        myConnection.Open()
        ' Only the SettingsRate row whose ComputerName is "Computer Timer" is updated, and the
        ' parameters are bound in order.
        Dim myCommand As New OleDbCommand("Update SettingsRate Set NoInternetAccess = ? where ComputerName = ?", myConnection)
        myCommand.Parameters.AddWithValue("?", nointernetaccess)
        myCommand.Parameters.AddWithValue("?", "Computer Timer")
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()
        myConnection.Close()

        ' Only the opposite choice stays enabled. For example, after Deny (1), only Allow is
        ' enabled.
        mnuallowinternet.Enabled = (nointernetaccess = 1)
        mnudenyinternet.Enabled = (nointernetaccess = 0)
        For idx As Integer = 1 To nc
            ' Connected clients receive the command that matches the new state.
            If connectionflag(idx) = 1 Then frm(idx).sendtoclient(If(nointernetaccess = 1, "dontallowinternetfromserver", "allowinternetfromserver"))
        Next
    End Sub

    Private Sub mnuabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuabout.Click
        MsgBox(Me.Text & vbCrLf & "Version " & Me.ProductVersion, MsgBoxStyle.Information, Me.Text)
    End Sub

    ''' <summary>
    ''' The note is kept as an activity row with identical in and out times. Cancel or an empty
    ''' note writes nothing.
    ''' </summary>
    Private Sub mnunote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnunote.Click
        ' InputBox returns an empty string on Cancel, so the check below covers both Cancel and an
        ' empty note.
        Dim note As String = InputBox("Please enter your note.", Me.Text)
        If note = String.Empty Then Exit Sub

        intEmpLogEntryNumber += 1
        Dim myConnection As New OleDbConnection(myconnectionstringtime)
        myConnection.Open()
        Dim myCommand As New OleDbCommand("INSERT INTO EmpLogin (EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,?,?,?,?,?)", myConnection)
        ' All six values are passed as strings in the order of the column list. The note text
        ' follows the employee name and " - note | ".
        For Each value As String In New String() {employname & " - note | " & note, CStr(Now), Now.ToShortTimeString, CStr(Now), Now.ToShortTimeString, CStr(intEmpLogEntryNumber)}
            myCommand.Parameters.AddWithValue("?", value)
        Next
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()
        myConnection.Close()
    End Sub

    Private Sub Timerpauseallenable_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerpauseallenable.Tick
        ' mnuResumeAll disabled mnuPauseAll and started this timer.
        mnuPauseAll.Enabled = True
        ' Stopping on the first tick makes the timer act once per Resume All.
        Timerpauseallenable.Stop()
    End Sub
End Class
