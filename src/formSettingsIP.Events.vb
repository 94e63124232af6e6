' Loads network settings from the SettingsIp table over an OLE DB connection and keeps the form's
' controls consistent with them. On load, each setting is read as a row picked by its
' ComputerName. The NCPort row gives a client count, and address and port boxes numbered 1 to that
' count, spread across two tab pages, are bound to the "Computer n" rows. The on/off radio
' buttons, the count box and the reboot check box then drive which controls are enabled through
' their change handlers, which call into each other. The loop handlers share the variables
' ipcount, cname and ctrl, so these hold only the last pass's values between calls.
Imports System.Data.OleDb
Imports System.ComponentModel

Partial Public Class formSettingsIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one query per setting on a single open connection and adapter, binds each result to its
    ''' control, then sets the radios and check box from the values read; those assignments fire the
    ''' handlers below, so their order matters.
    ''' </summary>
    Private Sub formSettingsIP_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        txtnc.MaxLength = 255

        Dim myconnection As New OleDbConnection(myconnectionstringtime)
        Dim mydataadapter As New OleDbDataAdapter
        Dim mycommand As OleDbCommand

        myconnection.Open()

        Dim dsnc As New DataSet
        Dim dsipserver As DataSet
        Dim dsipgateway As DataSet
        Dim dsptbroadcast As DataSet
        Dim ds As DataSet
        Dim dsclientpassword As DataSet
        Dim dsrebootclient As DataSet

        ' The NCPort row's ComputerPort column holds an encoded client count rather than a port.
        mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='NCPort'", myconnection)
        mydataadapter.SelectCommand = mycommand
        mydataadapter.Fill(dsnc, "SettingsIp")
        ' Binding copies the raw stored value into the box, which fires txtnc_TextChanged; that
        ' handler exits early for values above 10000, so a raw value such as 10222 survives long
        ' enough to be decoded below.
        txtnc.DataBindings.Add(New Binding("Text", dsnc, "SettingsIp.ComputerPort"))

        ' The added and subtracted terms cancel, so this compares the raw value with
        ' broadcastportl, and the count can never come from a value larger than it. Either branch
        ' decodes as (x - 10000 + 8) / 23 rounded to an Integer; for example, 10222 gives 230 / 23
        ' = 10.
        If Val(txtnc.Text) > broadcastPort + 10000 + broadcastportl - 10000 - broadcastPort Then
            Dim temp As Integer = broadcastPort + 10000 + (broadcastportl - 10000 + 8) / 23 - 10000 - broadcastPort
            ' The binding is removed before the decoded count is written, so the box shows the
            ' count and no longer follows the dataset column.
            txtnc.DataBindings.Clear()
            txtnc.Text = temp
        Else
            Dim temp As Integer = broadcastPort + 10000 + (Val(txtnc.Text) - 10000 + 8) / 23 - 10000 - broadcastPort
            txtnc.DataBindings.Clear()
            txtnc.Text = temp
        End If

        ' Counts typed by hand are limited to three digits.
        txtnc.MaxLength = 3
        mycommand.Dispose()
        dsnc.Dispose()

        ' For slots 1 to the count, looks for a box named txtIp plus the slot number on each tab
        ' page, then enables it and binds it to that slot's IPAddress. A page without that box is
        ' skipped, and Exit For ends only that page's scan. A count of 0 or blank runs no passes.
        For ipcount = 1 To Val(txtnc.Text)
            ds = New DataSet
            ds.Clear()
            cname = "Computer " & ipcount

            For Each ctrl In TabPage1.Controls
                If ctrl.Name = ("txtIp" & ipcount) Then
                    ctrl.Enabled = True
                    mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='" & cname & "'", myconnection)
                    mydataadapter.SelectCommand = mycommand
                    mydataadapter.Fill(ds, "SettingsIp")
                    ctrl.DataBindings.Add(New Binding("Text", ds, "SettingsIp.IPAddress"))
                    mycommand.Dispose()
                    ds.Dispose()
                    Exit For
                End If
            Next
            For Each ctrl In TabPage2.Controls
                If ctrl.Name = ("txtIp" & ipcount) Then
                    ctrl.Enabled = True
                    mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='" & cname & "'", myconnection)
                    mydataadapter.SelectCommand = mycommand
                    mydataadapter.Fill(ds, "SettingsIp")
                    ctrl.DataBindings.Add(New Binding("Text", ds, "SettingsIp.IPAddress"))
                    mycommand.Dispose()
                    ds.Dispose()
                    Exit For
                End If
            Next
        Next

        ipcount = 1
        ' Repeats the slot scan for the txtpt boxes, binding each to the same row's ComputerPort
        ' column.
        For ipcount = 1 To Val(txtnc.Text)
            ds = New DataSet
            ds.Clear()
            cname = "Computer " & ipcount

            For Each ctrl In TabPage1.Controls
                If ctrl.Name = ("txtpt" & ipcount) Then
                    ctrl.Enabled = True
                    mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='" & cname & "'", myconnection)
                    mydataadapter.SelectCommand = mycommand
                    mydataadapter.Fill(ds, "SettingsIp")
                    ctrl.DataBindings.Add(New Binding("Text", ds, "SettingsIp.ComputerPort"))
                    mycommand.Dispose()
                    ds.Dispose()
                    Exit For
                End If
            Next
            For Each ctrl In TabPage2.Controls
                If ctrl.Name = ("txtpt" & ipcount) Then
                    ctrl.Enabled = True
                    mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='" & cname & "'", myconnection)
                    mydataadapter.SelectCommand = mycommand
                    mydataadapter.Fill(ds, "SettingsIp")
                    ctrl.DataBindings.Add(New Binding("Text", ds, "SettingsIp.ComputerPort"))
                    mycommand.Dispose()
                    ds.Dispose()
                    Exit For
                End If
            Next
        Next

        ' The single-value settings come from fixed row names and use the same columns as the
        ' slots.
        dsipserver = New DataSet
        mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='Server Computer'", myconnection)
        mydataadapter.SelectCommand = mycommand
        mydataadapter.Fill(dsipserver, "SettingsIp")
        txtipserver.DataBindings.Add(New Binding("Text", dsipserver, "SettingsIp.IPAddress"))
        mycommand.Dispose()
        dsipserver.Dispose()

        dsipgateway = New DataSet
        mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='Gateway'", myconnection)
        mydataadapter.SelectCommand = mycommand
        mydataadapter.Fill(dsipgateway, "SettingsIp")
        txtipgateway.DataBindings.Add(New Binding("Text", dsipgateway, "SettingsIp.IPAddress"))
        mycommand.Dispose()
        dsipgateway.Dispose()

        dsptbroadcast = New DataSet
        mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='Broadcast Computer'", myconnection)
        mydataadapter.SelectCommand = mycommand
        mydataadapter.Fill(dsptbroadcast, "SettingsIp")
        txtptbroadcast.DataBindings.Add(New Binding("Text", dsptbroadcast, "SettingsIp.ComputerPort"))
        mycommand.Dispose()
        dsptbroadcast.Dispose()

        ' The client access password is stored in the IPAddress column of its row.
        dsclientpassword = New DataSet
        mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='ClientAccessPassword'", myconnection)
        mydataadapter.SelectCommand = mycommand
        mydataadapter.Fill(dsclientpassword, "SettingsIp")
        txtclientpassword.DataBindings.Add(New Binding("Text", dsclientpassword, "SettingsIp.IPAddress"))
        mycommand.Dispose()
        dsclientpassword.Dispose()

        dsrebootclient = New DataSet
        mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='RebootClient'", myconnection)
        mydataadapter.SelectCommand = mycommand
        dsrebootclient.Clear()
        mydataadapter.Fill(dsrebootclient, "SettingsIp")
        ' The Tag binding serves only to read the value; Val turns it into rebootclient, with 0
        ' for a blank value, and the binding is then cleared so the check box is free of the row.
        chkreboot.DataBindings.Add(New Binding("Tag", dsrebootclient, "SettingsIp.ComputerPort"))
        rebootclient = Val(chkreboot.Tag)
        chkreboot.DataBindings.Clear()

        Dim dsrbnonofftemp As DataSet
        dsrbnonofftemp = New DataSet
        ' One row holds two settings: IPAddress carries "on" or "off", and ComputerPort carries 0
        ' for lenient or 1 for strict. Both are read through the two labels.
        mycommand = New OleDbCommand("Select * from SettingsIp where ComputerName ='Network Control'", myconnection)
        mydataadapter.SelectCommand = mycommand
        mydataadapter.Fill(dsrbnonofftemp, "SettingsIp")
        lblrbnonofftemp.DataBindings.Add(New Binding("Text", dsrbnonofftemp, "SettingsIp.IPAddress"))
        lblrbnstrictlenienttemp.DataBindings.Add(New Binding("Text", dsrbnonofftemp, "SettingsIp.ComputerPort"))

        ' Checking a radio button here fires its CheckedChanged handler, which sets the enabled
        ' state of the address, port and single-value boxes for the count loaded above.
        If lblrbnonofftemp.Text = "" Then
            rbnoff.Checked = False
            rbnon.Checked = False
        ElseIf lblrbnonofftemp.Text = "off" Then
            rbnoff.Checked = True


        ElseIf lblrbnonofftemp.Text = "on" Then
            rbnon.Checked = True
        End If


        ' The strict/lenient pair is cleared only when the on/off value is blank. Otherwise a
        ' blank ComputerPort gives Val 0 and selects lenient.
        If lblrbnonofftemp.Text = "" Then
            rbnlenient.Checked = False
            rbnstrict.Checked = False
        ElseIf Val(lblrbnstrictlenienttemp.Text) = 0 Then
            rbnlenient.Checked = True
        ElseIf Val(lblrbnstrictlenienttemp.Text) = 1 Then
            rbnstrict.Checked = True
        End If


        ' This runs after the radios, so chkreboot_CheckedChanged sees the final on/off state and
        ' unchecks the box when off is selected.
        If rebootclient = 1 Then
            chkreboot.Checked = True
        Else
            chkreboot.Checked = False
        End If

        mycommand.Dispose()
        dsrbnonofftemp.Dispose()
        mydataadapter.Dispose()
        myconnection.Close()
    End Sub

    ''' <summary>
    ''' Checks the typed count against its limit and, while the network is on, makes exactly the
    ''' first count slots editable.
    ''' </summary>
    Private Sub txtnc_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtnc.TextChanged
        ' Values above 10000 are raw stored values set during load, and they are left for the
        ' decode step in the load handler.
        If Val(txtnc.Text) > 10000 Then Exit Sub
        ' The bound reduces to the decoded form of broadcastportl, the same ceiling used at load.
        ' Blank text gives Val 0 and passes.
        If Val(txtnc.Text) < 0 Or Val(txtnc.Text) > broadcastPort + (broadcastportl - 10000 + 8) / 23 - broadcastPort Then
            txtnc.Focus()
            txtnc.SelectAll()
            ' Clearing the text fires this handler again with an empty string, which passes the
            ' checks.
            txtnc.Text = ""
        End If
        ' The condition holds only when rbnon is checked and rbnoff is not.
        If Not (rbnoff.Checked = True Or (rbnoff.Checked = False And rbnon.Checked = False)) Then
            ' Every slot from 1 to 100 is disabled first and then 1 to the count is re-enabled, so
            ' lowering the count from 5 to 3 disables slots 4 and 5.
            For ipcount = 1 To 100
                For Each ctrl In TabPage1.Controls
                    If ctrl.Name = ("txtIp" & ipcount) Then
                        ctrl.Enabled = False
                        Exit For
                    End If
                Next
                For Each ctrl In TabPage2.Controls
                    If ctrl.Name = ("txtIp" & ipcount) Then
                        ctrl.Enabled = False
                        Exit For
                    End If
                Next

            Next
            For ipcount = 1 To Val(txtnc.Text)
                For Each ctrl In TabPage1.Controls
                    If ctrl.Name = ("txtIp" & ipcount) Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
                For Each ctrl In TabPage2.Controls
                    If ctrl.Name = ("txtIp" & ipcount) Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
            Next

            For ipcount = 1 To 100
                For Each ctrl In TabPage1.Controls
                    If ctrl.Name = ("txtpt" & ipcount) Then
                        ctrl.Enabled = False
                        Exit For
                    End If
                Next
                For Each ctrl In TabPage2.Controls
                    If ctrl.Name = ("txtpt" & ipcount) Then
                        ctrl.Enabled = False
                        Exit For
                    End If
                Next
            Next
            For ipcount = 1 To Val(txtnc.Text)
                For Each ctrl In TabPage1.Controls
                    If ctrl.Name = ("txtpt" & ipcount) Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
                For Each ctrl In TabPage2.Controls
                    If ctrl.Name = ("txtpt" & ipcount) Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reuses the off handler to refresh the boxes, then enables the reboot box only for on. If
    ''' neither radio is checked, the box keeps its state.
    ''' </summary>
    Private Sub rbnon_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbnon.CheckedChanged
        rbnoff_CheckedChanged(sender, e)

        If rbnon.Checked = True Then
            chkreboot.Enabled = True
        ElseIf rbnoff.Checked = True Then
            chkreboot.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Selecting off locks every slot from 1 to 100 and the four single-value boxes. Clearing off
    ''' re-enables the slots up to the current count and the single-value boxes.
    ''' </summary>
    Private Sub rbnoff_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbnoff.CheckedChanged
        If rbnoff.Checked = True Then
            ' Unchecking here fires chkreboot_CheckedChanged, which also disables the box while
            ' off is selected.
            chkreboot.Checked = False
            rbnlenient.Enabled = False
            rbnstrict.Enabled = False
            For ipcount = 1 To 100
                For Each ctrl In TabPage1.Controls
                    If ctrl.Name = ("txtIp" & ipcount) Then
                        ctrl.Enabled = False
                        Exit For
                    End If
                Next
                For Each ctrl In TabPage2.Controls
                    If ctrl.Name = ("txtIp" & ipcount) Then
                        ctrl.Enabled = False
                        Exit For
                    End If
                Next

            Next
            For ipcount = 1 To 100
                For Each ctrl In TabPage1.Controls
                    If ctrl.Name = ("txtpt" & ipcount) Then
                        ctrl.Enabled = False
                        Exit For
                    End If
                Next
                For Each ctrl In TabPage2.Controls
                    If ctrl.Name = ("txtpt" & ipcount) Then
                        ctrl.Enabled = False
                        Exit For
                    End If
                Next
            Next
            txtipgateway.Enabled = False
            txtipserver.Enabled = False
            txtptbroadcast.Enabled = False
            txtclientpassword.Enabled = False

        ElseIf rbnoff.Checked = False Then
            rbnlenient.Enabled = True
            rbnstrict.Enabled = True
            ' Uses the current count text, so a blank or 0 count enables no slot boxes.
            For ipcount = 1 To Val(txtnc.Text)
                For Each ctrl In TabPage1.Controls
                    If ctrl.Name = ("txtIp" & ipcount) Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
                For Each ctrl In TabPage2.Controls
                    If ctrl.Name = ("txtIp" & ipcount) Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
                For Each ctrl In TabPage1.Controls
                    If ctrl.Name = ("txtpt" & ipcount) Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
                For Each ctrl In TabPage2.Controls
                    If ctrl.Name = ("txtpt" & ipcount) Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
            Next

            txtipgateway.Enabled = True
            txtipserver.Enabled = True
            txtptbroadcast.Enabled = True
            txtclientpassword.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole value on click, so typing replaces the count instead of adding to it.
    ''' </summary>
    Private Sub txtnc_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles txtnc.MouseDown
        txtnc.SelectAll()
    End Sub

    ''' <summary>
    ''' Rejects space, punctuation and letters without a message. Digits and control keys such as
    ''' Backspace (8) fall outside the ranges and pass.
    ''' </summary>
    Private Sub txtnc_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtnc.KeyPress
        Select Case Asc(e.KeyChar)
            Case 32 To 47, 58 To 63, 65 To 255
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Shared by the address slots and the server box. Code 46, the dot, is left out of the ranges,
    ''' so dotted addresses can be typed along with digits. Each rejected key shows a message.
    ''' </summary>
    Private Sub txtIp_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtIp26.KeyPress, txtIp25.KeyPress, txtIp24.KeyPress, txtIp23.KeyPress, txtIp22.KeyPress, txtIp21.KeyPress, txtIp20.KeyPress, txtIp19.KeyPress, txtIp18.KeyPress, txtIp17.KeyPress, txtIp16.KeyPress, txtIp30.KeyPress, txtIp45.KeyPress, txtIp44.KeyPress, txtIp43.KeyPress, txtIp42.KeyPress, txtIp41.KeyPress, txtIp40.KeyPress, txtIp39.KeyPress, txtIp38.KeyPress, txtIp37.KeyPress, txtIp36.KeyPress, txtIp35.KeyPress, txtIp34.KeyPress, txtIp33.KeyPress, txtIp32.KeyPress, txtIp31.KeyPress, txtIp50.KeyPress, txtIp49.KeyPress, txtIp48.KeyPress, txtIp47.KeyPress, txtIp46.KeyPress, txtipserver.KeyPress, txtIp60.KeyPress, txtIp59.KeyPress, txtIp58.KeyPress, txtIp57.KeyPress, txtIp56.KeyPress, txtIp55.KeyPress, txtIp54.KeyPress, txtIp70.KeyPress, txtIp53.KeyPress, txtIp52.KeyPress, txtIp51.KeyPress, txtIp97.KeyPress, txtIp65.KeyPress, txtIp64.KeyPress, txtIp63.KeyPress, txtIp72.KeyPress, txtIp62.KeyPress, txtIp61.KeyPress, txtIp80.KeyPress, txtIp73.KeyPress, txtIp79.KeyPress, txtIp78.KeyPress, txtIp77.KeyPress, txtIp76.KeyPress, txtIp71.KeyPress, txtIp75.KeyPress, txtIp69.KeyPress, txtIp74.KeyPress, txtIp68.KeyPress, txtIp67.KeyPress, txtIp66.KeyPress, txtIp96.KeyPress, txtIp95.KeyPress, txtIp94.KeyPress, txtIp93.KeyPress, txtIp92.KeyPress, txtIp91.KeyPress, txtIp90.KeyPress, txtIp89.KeyPress, txtIp88.KeyPress, txtIp87.KeyPress, txtIp86.KeyPress, txtIp85.KeyPress, txtIp84.KeyPress, txtIp83.KeyPress, txtIp82.KeyPress, txtIp81.KeyPress, txtIp100.KeyPress, txtIp99.KeyPress, txtIp98.KeyPress
        Select Case Asc(e.KeyChar)
            Case 32 To 45, 47, 58 To 63, 65 To 255
                MsgBox("Please use numeric characters only.", vbOKOnly + vbInformation, "ZenraVex")
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same ranges as the slot port boxes: digits and control keys pass, and every other listed key
    ''' shows a message.
    ''' </summary>
    Private Sub txtptbroadcast_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtptbroadcast.KeyPress
        Select Case Asc(e.KeyChar)
            Case 32 To 47, 58 To 63, 65 To 255
                MsgBox("Please use numeric characters only.", vbOKOnly + vbInformation, "ZenraVex")
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Blocks the codes between and around the letter ranges, so letters, digits and control keys
    ''' pass.
    ''' </summary>
    Private Sub txtclientpassword_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtclientpassword.KeyPress
        Select Case Asc(e.KeyChar)
            Case 32 To 47, 58 To 63, 91 To 96, 123 To 255
                MsgBox("Please use alphanumeric characters only.", vbOKOnly + vbInformation, "ZenraVex")
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Shared by all slot port boxes; digits and control keys pass, and any other key in the listed
    ''' ranges shows a message and is dropped.
    ''' </summary>
    Private Sub txtpt1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtpt1.KeyPress, txtpt2.KeyPress, txtpt3.KeyPress, txtpt6.KeyPress, txtpt5.KeyPress, txtpt4.KeyPress, txtpt9.KeyPress, txtpt8.KeyPress, txtpt7.KeyPress, txtpt10.KeyPress, txtpt20.KeyPress, txtpt19.KeyPress, txtpt18.KeyPress, txtpt17.KeyPress, txtpt16.KeyPress, txtpt15.KeyPress, txtpt14.KeyPress, txtpt13.KeyPress, txtpt12.KeyPress, txtpt11.KeyPress, txtpt25.KeyPress, txtpt24.KeyPress, txtpt23.KeyPress, txtpt22.KeyPress, txtpt21.KeyPress, txtpt40.KeyPress, txtpt39.KeyPress, txtpt38.KeyPress, txtpt37.KeyPress, txtpt36.KeyPress, txtpt35.KeyPress, txtpt34.KeyPress, txtpt33.KeyPress, txtpt32.KeyPress, txtpt31.KeyPress, txtpt30.KeyPress, txtpt29.KeyPress, txtpt28.KeyPress, txtpt27.KeyPress, txtpt26.KeyPress, txtpt50.KeyPress, txtpt49.KeyPress, txtpt48.KeyPress, txtpt47.KeyPress, txtpt46.KeyPress, txtpt45.KeyPress, txtpt44.KeyPress, txtpt43.KeyPress, txtpt42.KeyPress, txtpt41.KeyPress, txtpt56.KeyPress, txtpt55.KeyPress, txtpt54.KeyPress, txtpt53.KeyPress, txtpt52.KeyPress, txtpt51.KeyPress, txtpt60.KeyPress, txtpt59.KeyPress, txtpt58.KeyPress, txtpt57.KeyPress, txtpt75.KeyPress, txtpt74.KeyPress, txtpt73.KeyPress, txtpt72.KeyPress, txtpt71.KeyPress, txtpt70.KeyPress, txtpt69.KeyPress, txtpt68.KeyPress, txtpt67.KeyPress, txtpt66.KeyPress, txtpt65.KeyPress, txtpt64.KeyPress, txtpt63.KeyPress, txtpt62.KeyPress, txtpt61.KeyPress, txtpt90.KeyPress, txtpt89.KeyPress, txtpt88.KeyPress, txtpt87.KeyPress, txtpt86.KeyPress, txtpt85.KeyPress, txtpt84.KeyPress, txtpt83.KeyPress, txtpt82.KeyPress, txtpt81.KeyPress, txtpt80.KeyPress, txtpt79.KeyPress, txtpt78.KeyPress, txtpt77.KeyPress, txtpt76.KeyPress, txtpt100.KeyPress, txtpt99.KeyPress, txtpt98.KeyPress, txtpt97.KeyPress, txtpt96.KeyPress, txtpt95.KeyPress, txtpt94.KeyPress, txtpt93.KeyPress, txtpt92.KeyPress, txtpt91.KeyPress
        Select Case Asc(e.KeyChar)
            Case 32 To 47, 58 To 63, 65 To 255
                MsgBox("Please use numeric characters only.", vbOKOnly + vbInformation, "ZenraVex")
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' When networkcontrol is "0" or empty, End stops the whole application instead of only closing
    ''' this form.
    ''' </summary>
    Private Sub formSettingsIP_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        If networkcontrol = "0" Or networkcontrol = String.Empty Then
            End
        End If
    End Sub

    ''' <summary>
    ''' While off is selected, any attempt to check the box is undone and the box is disabled.
    ''' Setting Checked here fires this handler once more, which does nothing further.
    ''' </summary>
    Private Sub chkreboot_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkreboot.CheckedChanged
        If rbnoff.Checked = True Then
            chkreboot.Enabled = False
            chkreboot.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Rejects the reserved value both when typed and when bound at load. Clearing the text fires
    ''' this handler again with an empty string, which does not match.
    ''' </summary>
    Private Sub txtipgateway_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtipgateway.TextChanged
        If txtipgateway.Text = "1.1.1.0" Then
            MsgBox("'1.1.1.0'  IP Address is reserved.", MsgBoxStyle.SystemModal, "ZenraVex")
            txtipgateway.Text = String.Empty
        End If
    End Sub

End Class
