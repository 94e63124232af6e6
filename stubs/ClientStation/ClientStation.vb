' Stand-in for the program that runs on each rented client PC (not in this repository). It connects
' to its station's port on the server and speaks the protocol of the station window (Form1): every
' message is one BinaryWriter.Write(String), a keyword followed by its value. It prints what it
' gets ("<") and sends (">"), keeps its settings (in a file beside it) and its session, and answers
' from that state.
' Usage: mono ClientStation.exe serverIp stationPort clientIp [broadcastPort]
' Typed lines: "misc <amount>" sends a misc sales amount, "status" prints the session, "quit" ends.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' Main loads the key and value pairs kept in a tab-separated file named after the client IP, sends
''' one UDP start packet when a broadcast port is known, then runs a reconnecting TCP thread and a
''' one-second counter thread while the console loop handles typed commands. Connect sends the rate
''' block on every connection and passes each received string to Answer. Answer takes the first
''' entry of Keys that the message starts with, so the order of Keys decides the match. It then
''' either changes the session fields or stores the value and writes every stored pair back to the
''' file. Count adds each second to the running or paused totals, and from the fifth tick on sends
''' alcon2 every fifth tick while a writer exists. Send, Answer, Count and the status command share
''' one SyncLock on Keys, which guards the session fields and the stream writes.
''' </summary>
Module ClientStation
    ' Keywords of the server's messages; a message is the first keyword it starts with plus a value.
    Private ReadOnly Keys() As String = {"requesttotaltime", "requesttnumserver", "requestclienttimer", "requestcompareclienttimer",
        "inratelow", "inratehigh", "inratesingle", "pausestrict", "pauselenient", "checkresumeconnection", "changerateh", "changeratel",
        "tnumserver", "out2", "outtransfer", "totaltime", "tcountslow", "tcountshigh", "totalpause",
        "serverclientip0", "serverclientip1", "serverclientip2", "servergatewayip", "servernointernet", "serverlow", "serverhigh",
        "serversingle", "servergraceperiod", "serverminrental", "serveradminpass", "serverownerpass", "serveradminrate",
        "serveradmindatabase", "serveradminemployees", "serveradminrestore", "serverfreesession", "serverdesktoplock",
        "serverrebootclient", "serverbroadcast", "serverclientaccess", "serverempname", "serveremppass", "serverdeleteempname",
        "serverclosep1", "serverclosep2", "serverclosep3", "serverclosep4", "serverclosep5", "serverclosep6", "serverclosep7",
        "serverclosep8", "serverclosep9", "serverclose10", "serverclose11", "servercloseallp", "serverdonotrun",
        "sysdateserver", "serversendsystime", "dontallowinternetfromserver", "allowinternetfromserver", "miscamount",
        "freesession", "unregistered", "alcon"}
    Private ReadOnly Stored As New Dictionary(Of String, String)
    Private storeFile As String
    Private writer As BinaryWriter
    ' The session: status "" (none), "running" or "paused"; rate "low", "high" or "single".
    Private status As String = ""
    Private rate As String = "low"
    Private tnum As Integer
    Private totaltime, tcountslow, tcountshigh, totalpause As Double
    Private datelogin As Date

    Sub Main(ByVal args() As String)
        Dim server As String = args(0), port As Integer = CInt(args(1)), clientIp As String = args(2)
        storeFile = AppDomain.CurrentDomain.BaseDirectory & "ClientStation-" & clientIp & ".txt"
        If File.Exists(storeFile) Then
            For Each line As String In File.ReadAllLines(storeFile)
                Stored(line.Split(ControlChars.Tab)(0)) = line.Split(ControlChars.Tab)(1)
            Next
        End If
        Dim broadcast As String = Setting("serverbroadcast", If(args.Length > 3, args(3), ""))
        If broadcast <> "" Then
            Using udp As New UdpClient(New IPEndPoint(IPAddress.Parse(clientIp), 0))
                Dim data() As Byte = Encoding.ASCII.GetBytes(clientIp & "Start" & Setting("serverclientaccess", ""))
                udp.Send(data, data.Length, server, CInt(broadcast))
                Console.WriteLine("udp> " & Encoding.ASCII.GetString(data))
            End Using
        End If
        Dim connection As New Thread(Sub() Connect(server, port, clientIp)) With {.IsBackground = True}
        connection.Start()
        Dim counter As New Thread(AddressOf Count) With {.IsBackground = True}
        counter.Start()
        Do
            Dim typed As String = Console.ReadLine()
            If typed Is Nothing Then Thread.Sleep(Timeout.Infinite)
            If typed = "quit" Then Environment.Exit(0)
            If typed.StartsWith("misc ") Then Send("miscamount" & Val(typed.Substring(5)))
            If typed = "status" Then SyncLock Keys : Console.WriteLine("session " & tnum & " " & status & " " & rate & ", total " & totaltime & ", low " & tcountslow & ", high " & tcountshigh & ", paused " & totalpause) : End SyncLock
        Loop
    End Sub

    Private Function Setting(ByVal key As String, ByVal none As String) As String
        Return If(Stored.ContainsKey(key), Stored(key), none)
    End Function

    ' Connects (again after every drop) and answers each message.
    Private Sub Connect(ByVal server As String, ByVal port As Integer, ByVal clientIp As String)
        Do
            Try
                Using client As New TcpClient(New IPEndPoint(IPAddress.Parse(clientIp), 0))
                    client.Connect(server, port)
                    Console.WriteLine("connected to " & server & ":" & port)
                    writer = New BinaryWriter(client.GetStream())
                    SendRates()
                    Dim reader As New BinaryReader(client.GetStream())
                    Do
                        Answer(reader.ReadString())
                    Loop
                End Using
            Catch ex As Exception
                If writer IsNot Nothing Then Console.WriteLine("disconnected: " & ex.Message)
                writer = Nothing
            End Try
            Thread.Sleep(2000)
        Loop
    End Sub

    Private Sub Send(ByVal message As String)
        SyncLock Keys
            Try
                writer.Write(message)
                If message <> "alcon2" Then Console.WriteLine("> " & message)
            Catch ex As Exception
            End Try
        End SyncLock
    End Sub

    ' The rate block the server checks against its own rates (Form1.Listener.vb: checkrate).
    Private Sub SendRates()
        If Not Stored.ContainsKey("serverlow") Then
            Send("clientstatus")
        Else
            Send("clientstatus" & If(Val(Setting("serversingle", "0")) = 0, "runningdual", "runningsingle"))
        End If
        Send("clientlow" & Setting("serverlow", "0"))
        Send("clienthigh" & Setting("serverhigh", "0"))
        Send("clientsingle" & Setting("serversingle", "0"))
        Send("clientminrent" & Setting("serverminrental", "0"))
        Send("clientgrace" & Setting("servergraceperiod", "0"))
        Send("checkrate")
    End Sub

    Private Sub Answer(ByVal message As String)
        Console.WriteLine("< " & message)
        Dim key As String = Array.Find(Keys, Function(k) message.StartsWith(k))
        If key Is Nothing Then Exit Sub
        Dim value As String = message.Substring(key.Length)
        SyncLock Keys
            Select Case key
                Case "requesttotaltime" : Send("onconnecttotaltime" & totaltime)
                Case "requesttnumserver" : Send("tnumserverfromclient" & tnum)
                Case "inratelow", "inratehigh", "inratesingle"
                    status = "running" : rate = key.Substring(6) : tnum = CInt(Val(value)) : datelogin = Now
                    totaltime = 0 : tcountslow = 0 : tcountshigh = 0 : totalpause = 0
                Case "pausestrict", "pauselenient" : status = "paused"
                Case "checkresumeconnection" : status = "running" : Send("oktoresume")
                Case "changerateh" : rate = "high"
                Case "changeratel" : rate = "low"
                Case "tnumserver"
                    tnum = CInt(Val(value))
                    If tnum <> 0 And status = "" Then status = "paused" : datelogin = Now
                Case "out2", "outtransfer" : status = "" : tnum = 0 : totaltime = 0 : tcountslow = 0 : tcountshigh = 0 : totalpause = 0
                Case "requestclienttimer", "requestcompareclienttimer"
                    Send("clientstatus" & If(status = "running", "running" & rate, status))
                    Send("totaltime" & totaltime)
                    Send("tcountslow" & tcountslow)
                    Send("tcountshigh" & tcountshigh)
                    Send("totalpause" & totalpause)
                    Send("clientdatelogin" & CStr(datelogin))
                    Send(If(key = "requestclienttimer", "servercanconstructnew", "servercancompare"))
                Case "totaltime" : totaltime = Val(value)
                Case "tcountslow" : tcountslow = Val(value)
                Case "tcountshigh" : tcountshigh = Val(value)
                Case "totalpause" : totalpause = Val(value)
                Case "alcon"
                Case Else
                    ' Settings, close-program, employee, do-not-run, internet and time messages.
                    Stored(key) = value
                    If key = "serveremppass" Then Stored("employee " & Setting("serverempname", "")) = value
                    If key = "serverdeleteempname" Then Stored.Remove("employee " & value)
                    Dim lines As New List(Of String)
                    For Each pair As KeyValuePair(Of String, String) In Stored
                        lines.Add(pair.Key & ControlChars.Tab & pair.Value)
                    Next
                    File.WriteAllLines(storeFile, lines)
                    If key = "serverclientaccess" Then SendRates()
            End Select
        End SyncLock
    End Sub

    ' Counts the session's seconds, and tells the server every 5 s that it is alive.
    Private Sub Count()
        Dim ticks As Integer
        Do
            Thread.Sleep(1000)
            SyncLock Keys
                If status = "running" Then
                    totaltime += 1
                    If rate = "high" Then tcountshigh += 1 Else tcountslow += 1
                ElseIf status = "paused" Then
                    totalpause += 1
                End If
            End SyncLock
            ticks += 1
            If ticks Mod 5 = 0 And writer IsNot Nothing Then Send("alcon2")
        Loop
    End Sub
End Module
