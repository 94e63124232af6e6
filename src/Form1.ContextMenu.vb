' Holds context-menu handlers that act on the station picked by getcomputernumber. The rate
' handler flips the station between its two rate states, rbn20 and rbn25. It swaps which of Timer1
' and Timer2 runs, saves the counters to the Timer table, and, with networking on, streams the
' totals and a rate command to the client. The close and do-not-run handlers only send commands,
' over the shared Stream or through sendtoclient, and refuse to act unless networking is on and
' the station is connected.
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports System.Threading
Imports System.Data.OleDb
Imports ADODB
Imports JRO
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the rate to whichever state is not checked now, then saves the counters and reports
    ''' the change.
    ''' </summary>
    Private Sub mnuchangerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuchangerate.Click
        getcomputernumber()
        ' With And, a station is refused only when networking is on and it is disconnected; when
        ' networking is off the change still applies locally.
        If connectionflag(computernumber) = 0 And networkcontrol = "on" Then
            MsgBox("Computer " & computernumber & " is not connected.", 64, "ZenraVex")
            Exit Sub
        End If
        ' Example: with Rbn20 checked, the rate moves to Rbn25, the tag becomes "rbn25", Timer2
        ' runs instead of Timer1, and the client receives "changerateh".
        If Rbn20.Checked = True Then
            lbl20.Enabled = False
            Rbn20.Enabled = False
            lbl25.Enabled = True
            Rbn25.Enabled = True
            Rbn25.Checked = True
            lblrbn.Tag = "rbn25"
            ' Stopping one timer before starting the other leaves only the new rate's timer
            ' running.
            Timer1.Stop()
            Timer2.Start()
            Dim myaccess4 As OleDbCommand
            Dim myconnection4 As OleDbConnection

            myconnection4 = New OleDbConnection(myconnectionstringtime)
            myconnection4.Open()

            ' OleDb binds "?" placeholders by position, not name, so the AddWithValue calls must
            ' stay in the same order as the SET and WHERE columns.
            myaccess4 = New OleDbCommand("Update Timer Set TimeCounts20 = ?,TimeCounts25 = ?,RadioState = ?,DatePaused = ?,TotalTime = ? where TextTNUM = ?", myconnection4)
            myaccess4.Parameters.AddWithValue("?", CStr(tcounts20))
            myaccess4.Parameters.AddWithValue("?", CStr(tcounts25))
            myaccess4.Parameters.AddWithValue("?", CStr(lblrbn.Tag))
            myaccess4.Parameters.AddWithValue("?", CStr(Now))
            myaccess4.Parameters.AddWithValue("?", CStr(tcountsall))
            ' Val yields 0 for non-numeric label text, so the WHERE clause then targets record 0.
            myaccess4.Parameters.AddWithValue("?", CStr(Val(lbltransaction.Text)))
            myaccess4.ExecuteNonQuery()
            myconnection4.Close()
            myaccess4.Dispose()
            If networkcontrol = "on" Then
                Try
                    ' Each Write sends one length-prefixed string: four totals first, then the
                    ' rate command. Send errors are swallowed, but the database update has already
                    ' been saved.
                    Dim writer10 As New BinaryWriter(Stream)
                    writer10.Write("totaltime" & tcountsall)
                    writer10.Write("tcountslow" & tcounts20)
                    writer10.Write("tcountshigh" & tcounts25)
                    writer10.Write("totalpause" & pauseds)
                    writer10.Write("changerateh")
                Catch ex As System.Exception
                End Try
            End If
        Else
            ' Mirror of the branch above: it returns to Rbn20, runs Timer1, and ends with
            ' "changeratel".
            lbl25.Enabled = False
            Rbn25.Enabled = False
            Rbn20.Checked = True
            lbl20.Enabled = True
            Rbn20.Enabled = True
            lblrbn.Tag = "rbn20"
            Timer2.Stop()
            Timer1.Start()
            Dim myaccess4 As OleDbCommand
            Dim myconnection4 As OleDbConnection

            myconnection4 = New OleDbConnection(myconnectionstringtime)
            myconnection4.Open()

            myaccess4 = New OleDbCommand("Update Timer Set TimeCounts20 = ?,TimeCounts25 = ?,RadioState = ?,DatePaused = ?,TotalTime = ? where TextTNUM = ?", myconnection4)
            myaccess4.Parameters.AddWithValue("?", CStr(tcounts20))
            myaccess4.Parameters.AddWithValue("?", CStr(tcounts25))
            myaccess4.Parameters.AddWithValue("?", CStr(lblrbn.Tag))
            myaccess4.Parameters.AddWithValue("?", CStr(Now))
            myaccess4.Parameters.AddWithValue("?", CStr(tcountsall))
            myaccess4.Parameters.AddWithValue("?", CStr(Val(lbltransaction.Text)))
            myaccess4.ExecuteNonQuery()
            myconnection4.Close()
            myaccess4.Dispose()
            If networkcontrol = "on" Then
                Try
                    Dim writer10 As New BinaryWriter(Stream)
                    writer10.Write("totaltime" & tcountsall)
                    writer10.Write("tcountslow" & tcounts20)
                    writer10.Write("tcountshigh" & tcounts25)
                    writer10.Write("totalpause" & pauseds)
                    writer10.Write("changeratel")
                Catch ex As System.Exception
                End Try
            End If

        End If
    End Sub
    Private Sub mnucloseclientprogram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucloseclientprogram.Click
        getcomputernumber()
        ' Unlike the rate change, Or makes this refuse when networking is off, since closing a
        ' program has no local effect.
        If connectionflag(computernumber) = 0 Or networkcontrol = "off" Then
            MsgBox("Computer " & computernumber & " is not connected.", 64, "ZenraVex")
            Exit Sub
        End If
        Dim progname As String
        progname = InputBox("Please enter Program or Window name without filename extension.", "Close Client Program", "", -1, -1)
        If progname = String.Empty Then Exit Sub
        ' Lowercasing first makes the check case-insensitive, so any casing of the two reserved
        ' names is refused.
        If progname.ToLower = "zenravexclient" Or progname.ToLower = "tmntr" Then
            progname = String.Empty
            MsgBox("Cannot close 'ZenraVexClient' program.", 64, "ZenraVex")
            Exit Sub
        End If
        progname = progname.ToLower
        Try
            Dim writer17 As New BinaryWriter(Stream)
            ' The program name is appended directly to the command prefix, lowercased, as one
            ' string.
            writer17.Write("serverclose11" & progname)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks the client not to start its program at the next startup; like the close request it
    ''' needs networking on and a connected station.
    ''' </summary>
    Private Sub mnudonotrunclient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnudonotrunclient.Click
        getcomputernumber()
        If connectionflag(computernumber) = 0 Or networkcontrol = "off" Then
            MsgBox("Computer " & computernumber & " is not connected.", 64, Me.Text)
            Exit Sub
        End If
        sendtoclient("serverdonotrun")
    End Sub
End Class
