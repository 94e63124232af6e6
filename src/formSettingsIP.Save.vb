' Checks and saves the network control settings when Save is clicked, writing rows to the
' SettingsIp table through OleDb, and then records logout times, copies three files in the program
' folder and ends the program. If the off option is not chosen, the method first reads the Admin
' and Owner passwords so that the client password can be compared with them. It then checks the
' computer count and options. With control on, it checks every computer's IP address and port, the
' gateway, server, broadcast port and password, and only then empties SettingsIp and rebuilds it.
' With control off, it rewrites only three rows. Arrays and flags such as ipm, portm, cname2,
' mycontrol, mycontrol2 and rebootclient live outside this method, and the checks fill them before
' the inserts read them.
Imports System.IO
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Partial Public Class formSettingsIP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every failed check closes db before Exit Sub. Nothing is written to SettingsIp until all
    ''' checks on the chosen path have passed, so a rejected field leaves the saved settings
    ''' unchanged.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' This runs when control is on and also when neither option is chosen, so the password
        ' lookup happens before the missing-option message further down.
        If Me.rbnoff.Checked = False Then
            Dim db0 As New OleDbConnection(myconnectionstringtime)
            db0.Open()
            Dim cmd9 As OleDbCommand
            Dim da4 As New OleDbDataAdapter
            Dim ds4 As New DataSet
            Dim ds5 As New DataSet
            ' The Admin row is loaded into ds4 only so its EmployeePassword can be read into
            ' adminpassword.
            cmd9 = New OleDbCommand("Select * from Emppassname where EmpName='Admin'", db0)
            da4.SelectCommand = cmd9
            ds4.Clear()
            da4.Fill(ds4, "Emppassname")
            Me.lbltemp.Text = ""
            Me.lbltemp.DataBindings.Clear()
            ' Binding the label to the dataset column and then reading its Text pulls the current
            ' row's password into a string. The binding is cleared straight after so that the
            ' label is no longer tied to ds4, which is disposed next.
            Me.lbltemp.DataBindings.Add(New Binding("Text", ds4, "Emppassname.EmployeePassword"))
            adminpassword = Me.lbltemp.Text
            Me.lbltemp.DataBindings.Clear()
            Me.lbltemp.Text = ""
            cmd9.Dispose()
            ds4.Dispose()

            Dim cmd11 As OleDbCommand
            ' The same adapter is reused with a new command, and a separate dataset ds5 holds the
            ' Owner row, so the Admin value cannot carry over.
            cmd11 = New OleDbCommand("Select * from Emppassname where EmpName='Owner'", db0)
            da4.SelectCommand = cmd11
            ds5.Clear()
            da4.Fill(ds5, "Emppassname")
            Me.lbltemp.Text = ""
            Me.lbltemp.DataBindings.Clear()
            Me.lbltemp.DataBindings.Add(New Binding("Text", ds5, "Emppassname.EmployeePassword"))
            ownerpassword = Me.lbltemp.Text
            Me.lbltemp.DataBindings.Clear()
            Me.lbltemp.Text = ""
            cmd11.Dispose()
            ds5.Dispose()
            da4.Dispose()
            db0.Close()
            ' This is an exact string comparison. Because db0 is already closed, these early exits
            ' need no cleanup.
            If Me.txtclientpassword.Text = adminpassword Then
                MsgBox("Client Access Password and Admin Password must not be the same.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If
            If Me.txtclientpassword.Text = ownerpassword Then
                MsgBox("Client Access Password and Owner Password must not be the same.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If

        End If
        ' A second connection is opened for the save itself and is used on both the on and off
        ' paths.
        Dim db As New OleDbConnection(myconnectionstringtime)
        db.Open()

        Dim cmdd As OleDbCommand
        cmdd = New OleDbCommand("Select * from SettingsIp", db)
        cmdd.ExecuteNonQuery()
        cmdd.Dispose()

        Dim reg As Regex = New Regex("^((\d|\d\d|[0-1]\d\d|2[0-4]\d|25[0-5])\.(\d|\d\d|[0-1]\d\d|2[0-4]\d|25[0-5])\.(\d|\d\d|[0-1]\d\d|2[0-4]\d|25[0-5])\.(\d|\d\d|[0-1]\d\d|2[0-4]\d|25[0-5]))$")

        ' Val reads the leading number, so "abc" and an empty box both give 0 and are rejected
        ' without a message. Only focus and selection signal the problem. This check also guards
        ' the off path.
        If Val(Me.txtnc.Text) = 0 Or Me.txtnc.Text = String.Empty Then

            Me.txtnc.Focus()
            Me.txtnc.SelectAll()
            db.Close()
            Exit Sub
        Else
            If Me.rbnoff.Checked = False And Me.rbnon.Checked = False Then
                MsgBox("Server Control option not selected.", MsgBoxStyle.Information, "ZenraVex")
                db.Close()
                Exit Sub
            End If
        End If
        If Me.rbnon.Checked = True Then
            ' One of the two pause options must be chosen, and this guarantees that pstrict is set
            ' further down.
            If Me.rbnlenient.Checked = False And Me.rbnstrict.Checked = False Then
                MsgBox("Pause policy option not selected.", MsgBoxStyle.Information, "ZenraVex")
                db.Close()
                Exit Sub
            End If
            ' A computer's txtIp box may sit on either tab page, so both pages are searched with
            ' the same checks. cname2, mycontrol and ipm are indexed from 1 to N and need room for
            ' index N. ipm and portm start empty, so an earlier attempt's entries do not count.
            Array.Clear(ipm, 0, ipm.Length)
            Array.Clear(portm, 0, portm.Length)
            ' For computer n, a control named "txtIp" plus n is looked for. The control that is
            ' found is kept in mycontrol(n), and its Text is read again when the rows are
            ' inserted.
            For ipcount = 1 To Val(Me.txtnc.Text)
                For Each ctrl In Me.TabPage1.Controls
                    If ctrl.Name = "txtIp" & ipcount Then
                        cname2(ipcount) = "Computer " & ipcount
                        mycontrol(ipcount) = ctrl
                        mycontrol(ipcount).Text = ctrl.Text
                        If mycontrol(ipcount).Text = String.Empty Then
                            MsgBox("Client IP Address field of Computer " & ipcount & " is empty.", MsgBoxStyle.Information, "ZenraVex")
                            ctrl.Focus()
                            db.Close()
                            Exit Sub
                        Else
                            If reg.IsMatch(mycontrol(ipcount).Text) = False Then
                                MsgBox("Client IP Address of Computer " & ipcount & " is invalid." & ControlChars.CrLf & "(sample format: 192.168.1.1)", MsgBoxStyle.Information, "ZenraVex")
                                ctrl.Focus()
                                db.Close()
                                Exit Sub
                            End If
                            For i = 1 To Val(Me.txtnc.Text)
                                If ipcount <> i And ctrl.Text = ipm(i) Then
                                    MsgBox("Client IP Address of Computer " & ipcount & " and Client IP Address of Computer " & i & " must not be the same.")
                                    db.Close()
                                    Exit Sub
                                End If
                            Next
                            ' The address is recorded only after it passes, so later duplicate
                            ' checks and the gateway and server checks compare against accepted
                            ' addresses.
                            ipm(ipcount) = ctrl.Text
                        End If
                    End If
                Next
                Me.TabPage2.Show()
                ' The second page gets the same empty, format and duplicate checks, and it stores
                ' into the same slots as the first page.
                For Each ctrl In Me.TabPage2.Controls
                    If ctrl.Name = "txtIp" & ipcount Then
                        cname2(ipcount) = "Computer " & ipcount
                        mycontrol(ipcount) = ctrl
                        mycontrol(ipcount).Text = ctrl.Text
                        If mycontrol(ipcount).Text = String.Empty Then
                            MsgBox("Client IP Address field of Computer " & ipcount & " is empty.", MsgBoxStyle.Information, "ZenraVex")
                            ctrl.Focus()
                            db.Close()
                            Exit Sub
                        Else
                            If reg.IsMatch(mycontrol(ipcount).Text) = False Then
                                MsgBox("Client IP Address of Computer " & ipcount & " is invalid." & ControlChars.CrLf & "(sample format: 192.168.1.1)", MsgBoxStyle.Information, "ZenraVex")
                                ctrl.Focus()
                                db.Close()
                                Exit Sub
                            End If
                            For i = 1 To Val(Me.txtnc.Text)
                                If ipcount <> i And ctrl.Text = ipm(i) Then
                                    MsgBox("Client IP Address of Computer " & ipcount & " and Client IP Address of Computer " & i & "must not be the same.")
                                    db.Close()
                                    Exit Sub
                                End If
                            Next
                            ipm(ipcount) = ctrl.Text
                        End If
                    End If
                Next
            Next
            ' Ports are checked in a separate pass after all addresses, so an address error is
            ' always reported before any port error.
            For ipcount = 1 To Val(Me.txtnc.Text)
                For Each ctrl In Me.TabPage1.Controls
                    If ctrl.Name = "txtpt" & ipcount Then
                        cname2(ipcount) = "Computer " & ipcount
                        mycontrol2(ipcount) = ctrl
                        mycontrol2(ipcount).Text = ctrl.Text
                        If mycontrol2(ipcount).Text = String.Empty Then
                            MsgBox("Server Port field of Computer " & ipcount & " is empty.", MsgBoxStyle.Information, "ZenraVex")
                            ctrl.Focus()
                            db.Close()
                            Exit Sub
                        Else
                            ' Text that is not a number, such as "12a", is invalid too. The range
                            ' is inclusive, so 10000 and 32000 both pass.
                            If Not IsNumeric(mycontrol2(ipcount).Text) OrElse (CDbl(mycontrol2(ipcount).Text) < 10000 Or CDbl(mycontrol2(ipcount).Text) > 32000) Then
                                MsgBox("Server Port number of Computer " & ipcount & " is invalid." & ControlChars.CrLf & ControlChars.CrLf & "Valid port range is 10000 to 32000.", MsgBoxStyle.Information, "ZenraVex")
                                ctrl.Focus()
                                db.Close()
                                Exit Sub
                            End If
                            ' Ports are compared as text, so "10000" and "010000" do not count as
                            ' the same port here.
                            For i = 1 To Val(Me.txtnc.Text)
                                If ipcount <> i And ctrl.Text = portm(i) Then
                                    MsgBox("Server Ports of Computer " & ipcount & " and Computer " & i & " must not be the same.")
                                    db.Close()
                                    Exit Sub
                                End If
                            Next
                            ' The broadcast box is compared before its own checks run further
                            ' down. An empty broadcast box can never match, because an empty port
                            ' was rejected just above.
                            If Me.txtptbroadcast.Text = ctrl.Text Then
                                MsgBox("Server Port for Computer " & ipcount & " and Broadcast Port must not be the same.", MsgBoxStyle.Exclamation, "ZenraVex")
                                db.Close()
                                Exit Sub
                            End If
                            ' The accepted port is recorded so that later computers are checked
                            ' against it.
                            portm(ipcount) = ctrl.Text
                        End If
                    End If
                Next
                For Each ctrl In Me.TabPage2.Controls
                    If ctrl.Name = "txtpt" & ipcount Then
                        cname2(ipcount) = "Computer " & ipcount
                        mycontrol2(ipcount) = ctrl
                        mycontrol2(ipcount).Text = ctrl.Text
                        If mycontrol2(ipcount).Text = String.Empty Then
                            MsgBox("Server Port field of Computer " & ipcount & " is empty.", MsgBoxStyle.Information, "ZenraVex")
                            ctrl.Focus()
                            db.Close()
                            Exit Sub
                        Else
                            If Not IsNumeric(mycontrol2(ipcount).Text) OrElse (CDbl(mycontrol2(ipcount).Text) < 10000 Or CDbl(mycontrol2(ipcount).Text) > 32000) Then
                                MsgBox("Server Port number of Computer " & ipcount & " is invalid." & ControlChars.CrLf & ControlChars.CrLf & "Valid port range is 10000 to 32000.", MsgBoxStyle.Information, "ZenraVex")
                                ctrl.Focus()
                                db.Close()
                                Exit Sub
                            End If
                            For i = 1 To Val(Me.txtnc.Text)
                                If ipcount <> i And ctrl.Text = portm(i) Then
                                    MsgBox("Server Ports for Computer " & ipcount & " and Computer " & i & " must not be the same.")
                                    db.Close()
                                    Exit Sub
                                End If
                            Next
                            If Me.txtptbroadcast.Text = ctrl.Text Then
                                MsgBox("Server Port for Computer " & ipcount & " and Broadcast Port must not be the same.", MsgBoxStyle.Exclamation, "ZenraVex")
                                db.Close()
                                Exit Sub
                            End If
                            portm(ipcount) = ctrl.Text
                        End If
                    End If
                Next
            Next

            ' The gateway must be a valid address and must differ from every client address
            ' gathered in ipm.
            If Me.txtipgateway.Text = String.Empty Then
                MsgBox("Gateway IP Address field is empty.", MsgBoxStyle.Information, "ZenraVex")
                Me.txtipgateway.Focus()
                db.Close()
                Exit Sub
            Else
                If reg.IsMatch(Me.txtipgateway.Text) = False Then
                    MsgBox("Gateway IP Address is invalid", MsgBoxStyle.Information, "ZenraVex")
                    Me.txtipgateway.SelectAll()
                    Me.txtipgateway.Focus()
                    db.Close()
                    Exit Sub
                End If
                For i = 1 To Val(Me.txtnc.Text)
                    If Me.txtipgateway.Text = ipm(i) Then
                        MsgBox("Gateway IP Address and Client IP Address of Computer " & i & " must not be the same.")
                        Me.txtipgateway.SelectAll()
                        Me.txtipgateway.Focus()
                        db.Close()
                        Exit Sub
                    End If
                Next
            End If
            ' The server address follows the same three rules as the gateway, but it is not
            ' compared with the gateway itself.
            If Me.txtipserver.Text = String.Empty Then
                MsgBox("Server Computer IP Address field is empty.", MsgBoxStyle.Information, "ZenraVex")
                Me.txtipserver.Focus()
                db.Close()
                Exit Sub
            Else
                If reg.IsMatch(Me.txtipserver.Text) = False Then
                    MsgBox("Server Computer IP Address is invalid", MsgBoxStyle.Information, "ZenraVex")
                    Me.txtipserver.SelectAll()
                    Me.txtipserver.Focus()
                    db.Close()
                    Exit Sub
                End If
                For i = 1 To Val(Me.txtnc.Text)
                    If Me.txtipserver.Text = ipm(i) Then
                        MsgBox("Server IP Address and Client IP Address of Computer " & i & " must not be the same.")
                        Me.txtipserver.SelectAll()
                        Me.txtipserver.Focus()
                        db.Close()
                        Exit Sub
                    End If
                Next
            End If
            ' The broadcast port uses the same inclusive 10000 to 32000 range as the client ports.
            ' Its clash with each client port was already checked in the port pass.
            If Me.txtptbroadcast.Text = String.Empty Then
                MsgBox("Broadcast Port field is empty.", MsgBoxStyle.Information, "ZenraVex")
                Me.txtptbroadcast.Focus()
                db.Close()
                Exit Sub
            Else
                If Not IsNumeric(Me.txtptbroadcast.Text) OrElse (CDbl(Me.txtptbroadcast.Text) < 10000 Or CDbl(Me.txtptbroadcast.Text) > 32000) Then
                    MsgBox("Broadcast Port number is invalid." & ControlChars.CrLf & ControlChars.CrLf & "Valid port range is 10000 to 32000.", MsgBoxStyle.Information, "ZenraVex")
                    Me.txtptbroadcast.SelectAll()
                    Me.txtptbroadcast.Focus()
                    db.Close()
                    Exit Sub
                End If
            End If
            Me.txtclientpassword.CharacterCasing = CharacterCasing.Upper
            ' The password only needs to be non-empty here. Its difference from the Admin and
            ' Owner passwords was checked at the start of the method.
            If Me.txtclientpassword.Text = String.Empty Then
                MsgBox("Client Access Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
                Me.txtclientpassword.Focus()
                db.Close()
                Exit Sub
            End If
            ' Stored as 1 or 0 in the RebootClient row further down.
            If Me.chkreboot.Checked = True Then
                rebootclient = 1
            Else
                rebootclient = 0

            End If
            ' Emptying the whole table first means that rows for computers beyond a smaller new
            ' count do not survive. The delete and the inserts run as separate commands with no
            ' transaction, so an exception partway through leaves only the rows written up to that
            ' point.
            Dim cmd7 As New OleDbCommand("DELETE FROM SettingsIp", db)
            cmd7.ExecuteNonQuery()
            cmd7.Dispose()

            ipcount = 0
            ' One row is written per computer, named "Computer n", with the address and port text
            ' exactly as typed.
            For ipcount = 1 To Val(Me.txtnc.Text)
                If mycontrol(ipcount).Text <> "" Then
                    ' OleDb fills ? placeholders by the order in which parameters are added, not
                    ' by their @ names, so the AddWithValue calls must follow the column list.
                    Dim cmd6 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress,ComputerPort) VALUES (?,?,?)", db)
                    cmd6.Parameters.AddWithValue("@ComputerName", cname2(ipcount))
                    cmd6.Parameters.AddWithValue("@IpAddress", mycontrol(ipcount).Text)
                    cmd6.Parameters.AddWithValue("@ComputerPort", mycontrol2(ipcount).Text)
                    cmd6.ExecuteNonQuery()
                    cmd6.Dispose()
                End If
            Next
            ' Gateway, Server Computer and ClientAccessPassword rows fill only ComputerName and
            ' IpAddress, so the password is kept in the IpAddress column.
            Dim cmd8 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress) VALUES ('Gateway',?)", db)
            cmd8.Parameters.AddWithValue("@IpAddress", Me.txtipgateway.Text)
            cmd8.ExecuteNonQuery()
            cmd8.Dispose()

            Dim cmd9 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress) VALUES ('Server Computer',?)", db)
            cmd9.Parameters.AddWithValue("@IpAddress", Me.txtipserver.Text)
            cmd9.ExecuteNonQuery()
            cmd9.Dispose()


            Dim cmd13 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress) VALUES ('ClientAccessPassword',?)", db)
            cmd13.Parameters.AddWithValue("@IpAddress", Me.txtclientpassword.Text)
            cmd13.ExecuteNonQuery()
            cmd13.Dispose()

            ' The broadcast port row fills ComputerPort and leaves IpAddress unset.
            Dim cmd12 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,ComputerPort) VALUES ('Broadcast Computer',?)", db)
            cmd12.Parameters.AddWithValue("@ComputerPort", Me.txtptbroadcast.Text)
            cmd12.ExecuteNonQuery()
            cmd12.Dispose()


            ' NCPort is derived from the computer count N as (N × 23 − 8) + 10000 and stored as
            ' text. For 5 computers that is 10107, and for 10 it is 10222. The off branch repeats
            ' this formula, so change both together. N is read with Val, as at the start, so
            ' "3abc" counts 3.
            Dim cmd10 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress,ComputerPort) VALUES ('NCPort','na','" & ((Val(Me.txtnc.Text) * 23) - 8) + 10000 & "')", db)
            cmd10.ExecuteNonQuery()
            cmd10.Dispose()

            ' 0 means lenient and 1 means strict. The earlier pause-policy check ensures that one
            ' branch applies.
            Dim pstrict As Integer
            If Me.rbnlenient.Checked = True Then
                pstrict = 0
            Else
                If Me.rbnstrict.Checked = True Then
                    pstrict = 1
                End If
            End If

            ' In the Network Control row, IpAddress holds "on" or "off" and ComputerPort holds the
            ' pause policy.
            Dim cmd15 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress,ComputerPort) VALUES ('Network Control','on','" & pstrict & "')", db)
            cmd15.ExecuteNonQuery()
            cmd15.Dispose()


            ' rebootclient is concatenated into the SQL text, so the column receives '1' or '0'.
            Dim cmd0 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress,ComputerPort) VALUES ('RebootClient','na','" & rebootclient & "')", db)
            cmd0.ExecuteNonQuery()
            cmd0.Dispose()

            ' The save connection is closed before the modal message, so it is not held open while
            ' the message waits.
            db.Close()
            MsgBox("Settings saved. Please restart this program.", MsgBoxStyle.Information, "ZenraVex")
            ' Two Emplogin rows are closed out, one found by timeloginpass and strtimeloginpass
            ' and one by timelogin and strtimelogin. DateIn is matched as a # date literal and
            ' TimeIn as text. The date and time strings are built from Now by concatenation and so
            ' follow the current culture's format.
            Dim db1 As New OleDbConnection(myconnectionstringtime)
            db1.Open()
            Dim cmd11 As New OleDbCommand("Update Emplogin Set DateOut = '" & Now & "',TimeOut = '" & Now.ToShortTimeString & "' where (DateIn = #" & timeloginpass & "# and TimeIn= '" & strtimeloginpass & "')", db1)
            cmd11.ExecuteNonQuery()
            cmd11.Dispose()
            Dim cmd14 As New OleDbCommand("Update Emplogin Set DateOut = '" & Now & "',TimeOut = '" & Now.ToShortTimeString & "' where (DateIn = #" & timelogin & "# and TimeIn= '" & strtimelogin & "')", db1)
            cmd14.ExecuteNonQuery()
            cmd14.Dispose()
            db1.Close()

            ' Three files in the program folder are copied onto three other names, and True
            ' overwrites any that exist. CopyTo throws if a source file is missing, and by then
            ' the settings have already been saved.
            Dim filecopycu As New IO.FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interocu.dll")
            filecopycu.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobc.dll", True)
            Dim filecopys As New IO.FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interops.dll")
            filecopys.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobs.dll", True)
            Dim filecopyt As New IO.FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interopt.dll")
            filecopyt.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobt.dll", True)
            ' End stops the whole program straight after the form closes, which goes with the
            ' restart prompt above.
            Me.Close()
            End

        Else
            ' The count check near the start still applies here, because NCPort is computed from
            ' txtnc.
            If Me.rbnoff.Checked = True Then
                ' Turning control off deletes and rewrites only the Network Control, NCPort and
                ' RebootClient rows. Client, gateway, server, password and broadcast rows stay as
                ' saved.
                Dim cmd71 As New OleDbCommand("DELETE FROM SettingsIp where ComputerName ='Network Control'", db)
                cmd71.ExecuteNonQuery()
                cmd71.Dispose()

                Dim cmd69 As New OleDbCommand("DELETE FROM SettingsIp where ComputerName ='NCPort'", db)
                cmd69.ExecuteNonQuery()
                cmd69.Dispose()

                Dim cmd70 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress,ComputerPort) VALUES ('NCPort','na','" & ((Val(Me.txtnc.Text) * 23) - 8) + 10000 & "')", db)
                cmd70.ExecuteNonQuery()
                cmd70.Dispose()

                ' The value stored for the policy is pausestrict, not the state of this form's
                ' pause-policy buttons.
                Dim cmd21 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress,ComputerPort) VALUES ('Network Control','off','" & pausestrict & "')", db)
                cmd21.ExecuteNonQuery()
                cmd21.Dispose()

                ' Turning control off always resets the reboot option to 0, both in the variable
                ' and in the RebootClient row.
                rebootclient = 0
                Dim cmd72 As New OleDbCommand("DELETE FROM SettingsIp where ComputerName ='RebootClient'", db)
                cmd72.ExecuteNonQuery()
                cmd72.Dispose()
                Dim cmd00 As New OleDbCommand("INSERT INTO SettingsIp(ComputerName,IpAddress,ComputerPort) VALUES ('RebootClient','na','0')", db)
                cmd00.ExecuteNonQuery()
                cmd00.Dispose()

                ' From here the closing steps match the on path: close, message, logout updates,
                ' file copies, then End. Keep the two copies in step.
                db.Close()
                MsgBox("Settings saved. Please restart this program.", MsgBoxStyle.Information, "ZenraVex")
                Dim db1 As New OleDbConnection(myconnectionstringtime)
                db1.Open()
                Dim cmd11 As New OleDbCommand("Update Emplogin Set DateOut = '" & Now & "',TimeOut = '" & Now.ToShortTimeString & "' where (DateIn = #" & timeloginpass & "# and TimeIn= '" & strtimeloginpass & "')", db1)
                cmd11.ExecuteNonQuery()
                cmd11.Dispose()
                Dim cmd12 As New OleDbCommand("Update Emplogin Set DateOut = '" & Now & "',TimeOut = '" & Now.ToShortTimeString & "' where (DateIn = #" & timelogin & "# and TimeIn= '" & strtimelogin & "')", db1)
                cmd12.ExecuteNonQuery()
                cmd12.Dispose()
                db1.Close()

                ' The same three copies as on the on path. A missing source file throws after the
                ' off settings are saved.
                Dim filecopycu As New IO.FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interocu.dll")
                filecopycu.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobc.dll", True)
                Dim filecopys As New IO.FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interops.dll")
                filecopys.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobs.dll", True)
                Dim filecopyt As New IO.FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interopt.dll")
                filecopyt.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobt.dll", True)
                Me.Close()
                End

            End If
        End If
    End Sub
End Class
