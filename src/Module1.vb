' Starts the server program and holds the state its forms share, along with routines for login
' checks and for compacting its Jet database files. main shows the splash screen, stops if a
' window with the program's title already exists, and decrypts the database password into dbp
' before it runs MainForm. dbp must be set before any database routine runs, because every
' connection string in the module is built from it. Each compaction writes a copy with "2" in its
' name and sets compacterrorflag. compactandreplace copies the results over the originals only
' when that flag is 0.
Option Strict Off
Option Explicit On
Imports ADODB
Imports System.Convert
Imports System.IO
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Module Module1

    Public prog1 As String, prog2 As String, prog3 As String, prog4 As String, prog5 As String, prog6 As String, prog7 As String, prog8 As String, prog9 As String, prog10 As String
    Public prog1l As String, prog2l As String, prog3l As String, prog4l As String, prog5l As String, prog6l As String, prog7l As String, prog8l As String, prog9l As String, prog10l As String
    Public nointernetaccess As Integer
    Public restoreddbflag As Integer
    Public senddeletenameflag As Integer
    Public splashcloseflag As Integer
    Public brownoutfromformbrownoutflag As Integer
    Public broadcastportl As Integer
    Public empnametosend As String
    Public emppasstosend As String
    Public empnametodelete As String
    Public brownouttime As Double
    Public brownouttimenow As Double
    Public setpassflag As Integer
    ''' <summary>
    ''' Database password decrypted in main; it is concatenated into every Jet connection string in
    ''' this module, for the source and destination of a compaction alike.
    ''' </summary>
    Public dbp As String

    ''' <summary>
    ''' The ANSI entry point is declared with LPStr marshalling; main passes vbNullString as the
    ''' class name so that only the window title is matched.
    ''' </summary>
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpClassName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    Private Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function ShowWindow Lib "user32" (ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
    Private Const SW_SHOWNORMAL As Integer = 1
    Private Const WM_CLOSE As Integer = &H10
    Private Thwnd As Integer

    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    Public Declare Function LockWindowUpdate Lib "user32" (ByVal hwndLock As Integer) As Integer

    Public adminpassword As String, ownerpassword As String, rebootclient As Integer, restoreaccess As Integer, oktotransfersourceflag As Integer
    Public admindesktop As Integer, adminrestore As Integer, adminmonthly As Integer, admindatabase As Integer, adminfreesession As Integer, adminitems As Integer, adminnetwork As Integer, adminrate As Integer, adminemployees As Integer
    Public sourcecomp As Integer, destinationcomp As Integer, transferokflag As Integer
    ''' <summary>
    ''' employname is set by employee and read by adminallowed, which compares it with the exact
    ''' strings "Owner" and "Admin".
    ''' </summary>
    Public employname As String, shopname As String, unlockcnt As Integer, promoindex As Integer, intPreviousPromoIndex As Integer, intsalesaccounting As Integer
    Public ratelow As Double, ratehigh As Double, ratesingle As Double, minrentalrate As Double, mGracePeriod As Double, transnum As Integer, timeritemflag As Integer, nc As Integer, pausestrict As Integer
    ''' <summary>
    ''' compacterrorflag is 0 after the most recent compaction succeeded and 1 after it failed;
    ''' compactandreplace reads it right after calling compactdb3.
    ''' </summary>
    Public serverIp As String, gatewayIp As String, networkcontrol As String, outflagsummary As String, clientaccesspassword As String, broadcastPort As Integer, setupnetworkflag As Integer, setuprateflag As Integer, loginaccess As Integer, compacterrorflag As Integer
    ''' <summary>
    ''' intEmpLogEntryNumber is raised by one on each addemplogin call and stored as that row's
    ''' EntryNumber.
    ''' </summary>
    Public intEntryNumber As Integer, intEmpLogEntryNumber As Integer
    Public timelogin As DateTime, strtimelogin As String, strtimeloginpass As String, timeloginpass As DateTime, initialtimesys As DateTime, inttnummax As Long, dateofsalereport As String

    ''' <summary>
    ''' Bounds are inclusive, so these arrays hold indexes 0 to 100. inflag, outflag and
    ''' connectionflag go up to 101.
    ''' </summary>
    Public restorecount(100) As Integer
    Public clientip(100) As String
    Public inflag(101) As String
    Public outflag(101) As String
    Public clientPort(100) As Integer 'For Client Listening
    Public connectionflag(101) As Integer

    ''' <summary>
    ''' Created with the provider's default sizes, a 256-bit key and a 128-bit block, so main reads
    ''' 32 key bytes and 16 IV bytes before replacing both.
    ''' </summary>
    Private rijndael As RijndaelManaged = New RijndaelManaged
    Private mydirectorybase As String

    Public Sub employee(ByVal empname As String)
        employname = empname
    End Sub

    Public Sub unlock(ByVal unlockcount As Integer)
        unlockcnt = unlockcount
    End Sub

    Public Sub compactdb()
        Dim myfile As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interops2.dll")
        Try
            ' The destination is removed first because the Jet engine's CompactDatabase will not
            ' write over an existing file; FileInfo.Delete does nothing when the file is absent.
            myfile.Delete()
            Dim jro As New JRO.JetEngineClass
            ' Compacts interops.dll into interops2.dll with the same password on both sides; the
            ' original is left as it was, and nothing in this routine copies the result back.
            jro.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interops.dll;" & "Jet OLEDB:Database Password=" & dbp, "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interops2.dll;" & "Jet OLEDB:Database Password=" & dbp)
            MsgBox("Finished deleting records and compacting database.", MsgBoxStyle.Information, "ZenraVex")
            compacterrorflag = 0
        Catch ex As Exception
            ' On failure compacterrorflag is set to 1, then the partial copy is deleted; a delete
            ' that throws is ignored.
            Try
                compacterrorflag = 1
                myfile.Delete()
            Catch
            End Try
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "ZenraVex")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as compactdb, applied to interopt.dll and its copy interopt2.dll.
    ''' </summary>
    Public Sub compactdb1()
        Dim myfile As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interopt2.dll")
        Try
            myfile.Delete()
            Dim jro As New JRO.JetEngineClass
            jro.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;" & "Jet OLEDB:Database Password=" & dbp, "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt2.dll;" & "Jet OLEDB:Database Password=" & dbp)
            MsgBox("Finished deleting records and compacting database.", MsgBoxStyle.Information, "ZenraVex")
            compacterrorflag = 0
        Catch ex As Exception
            Try
                compacterrorflag = 1
                myfile.Delete()
            Catch
            End Try
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "ZenraVex")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as compactdb, applied to interocu.dll and its copy interocu2.dll.
    ''' </summary>
    Public Sub compactdb2()
        Dim myfile As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interocu2.dll")
        Try
            myfile.Delete()
            Dim jro As New JRO.JetEngineClass
            jro.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interocu.dll;" & "Jet OLEDB:Database Password=" & dbp, "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interocu2.dll;" & "Jet OLEDB:Database Password=" & dbp)
            MsgBox("Finished deleting records and compacting database.", MsgBoxStyle.Information, "ZenraVex")
            compacterrorflag = 0
        Catch ex As Exception
            Try
                compacterrorflag = 1
                myfile.Delete()
            Catch
            End Try
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "ZenraVex")
        End Try
    End Sub

    ''' <summary>
    ''' Does what compactdb2 does, except that success is silent; only a failure shows a message.
    ''' </summary>
    Public Sub compactdbpromo()
        Dim myfile As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interocu2.dll")
        Try
            myfile.Delete()
            Dim jro As New JRO.JetEngineClass
            jro.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interocu.dll;" & "Jet OLEDB:Database Password=" & dbp, "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interocu2.dll;" & "Jet OLEDB:Database Password=" & dbp)
            compacterrorflag = 0
        Catch ex As Exception
            Try
                compacterrorflag = 1
                myfile.Delete()
            Catch
            End Try
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "ZenraVex")
        End Try
    End Sub

    Public Sub compactdb3()
        Try
            Dim connectioninteropt As String
            Dim connectioninterocu As String

            connectioninteropt = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp
            connectioninterocu = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interocu.dll;Jet OLEDB:Database Password=" & dbp

            Dim mycncheckinteropt As New OleDb.OleDbConnection(connectioninteropt)
            mycncheckinteropt.Close()
            Dim mycncheckinterocu As New OleDb.OleDbConnection(connectioninterocu)
            mycncheckinterocu.Close()
        Catch
        End Try

        Dim myfilecu As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interocu2.dll")
        Dim myfilet As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interopt2.dll")
        Dim myfiles As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interops2.dll")

        Try
            ' All three destinations are cleared before any compaction starts, since the engine
            ' will not overwrite an existing file.
            myfilecu.Delete()
            myfilet.Delete()
            myfiles.Delete()

            Dim jro1 As New JRO.JetEngineClass
            ' The three compactions run in sequence. If any one throws, the later ones are
            ' skipped, the flag becomes 1 and all three copies are deleted, so compactandreplace
            ' puts none of them in place.
            jro1.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interocu.dll;" & "Jet OLEDB:Database Password=" & dbp, "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interocu2.dll;" & "Jet OLEDB:Database Password=" & dbp)
            Dim jro2 As New JRO.JetEngineClass
            jro2.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;" & "Jet OLEDB:Database Password=" & dbp, "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt2.dll;" & "Jet OLEDB:Database Password=" & dbp)
            Dim jro As New JRO.JetEngineClass
            jro.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interops.dll;" & "Jet OLEDB:Database Password=" & dbp, "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interops2.dll;" & "Jet OLEDB:Database Password=" & dbp)
            compacterrorflag = 0
        Catch ex As Exception
            Try
                compacterrorflag = 1
                myfilecu.Delete()
                myfilet.Delete()
                myfiles.Delete()
            Catch
            End Try
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "ZenraVex")
        End Try
    End Sub

    ''' <summary>
    ''' The gate of mnuRate and mnuEmployees for the privilege flag given: Owner always passes, Admin
    ''' only when the flag is nonzero. A refusal is told under the caller's title.
    ''' </summary>
    Public Function adminallowed(ByVal privilege As Integer, ByVal title As String) As Boolean
        ' Example: employname "Admin" with privilege 0 gets the Owner-only message and False; with
        ' privilege 1 it returns True. "Clerk" with privilege 1 gets the second message and False.
        If employname <> "Owner" Then
            If privilege = 0 Then
                MsgBox("Please log in using 'Owner' account.", MsgBoxStyle.Information, title)
                Return False
            End If
            If employname <> "Admin" Then
                MsgBox("Please log in using 'Owner' or 'Admin' account.", MsgBoxStyle.Information, title)
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' The name as stored in Emppassname for this name and password (the menus compare it with
    ''' "Owner" and "Admin" exactly), or "" when no row matches.
    ''' </summary>
    Public Function checkpassword(ByVal empname As String, ByVal password As String) As String
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        da.SelectCommand = New OleDb.OleDbCommand("Select * from Emppassname where (EmpName = ?) AND (EmployeePassword = ?)", New OleDb.OleDbConnection("Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp))
        ' OleDb placeholders are positional, so these two calls must stay in this order, name
        ' first and then password, to match the two question marks.
        da.SelectCommand.Parameters.AddWithValue("?", empname)
        da.SelectCommand.Parameters.AddWithValue("?", password)
        ' Fill opens the connection and closes it again itself, which is why the connection is
        ' never opened explicitly here.
        da.Fill(ds, "Emppassname")
        da.SelectCommand.Dispose()
        da.Dispose()
        ' With no match the caller gets "", which equals neither "Owner" nor "Admin", so
        ' adminallowed refuses that name.
        If ds.Tables("Emppassname").Rows.Count = 0 Then Return ""
        ' Only the first matching row is read. Option Strict Off lets the field value convert to
        ' String implicitly.
        Return ds.Tables("Emppassname").Rows(0)("EmpName")
    End Function

    ''' <summary>
    ''' Writes an EmpLogin row opened at logintime, with the next entry number; it is closed later
    ''' by matching DateIn and TimeIn.
    ''' </summary>
    Public Sub addemplogin(ByVal entry As String, ByVal logintime As Date)
        ' The counter is raised before the insert, so if it starts at 0 the first row written gets
        ' EntryNumber 1.
        intEmpLogEntryNumber = intEmpLogEntryNumber + 1
        Dim myconn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp)
        myconn.Open()
        Dim cmdlog As New OleDb.OleDbCommand("INSERT INTO Emplogin (EmpName,DateIn,TimeIn,EntryNumber) VALUES (?,?,?,?)", myconn)
        cmdlog.Parameters.AddWithValue("?", entry)
        ' DateIn gets CStr of the whole Date, which includes the time of day unless that is
        ' midnight, while TimeIn gets only the short time. Both are culture-formatted strings, so
        ' the later match must build them the same way.
        cmdlog.Parameters.AddWithValue("?", CStr(logintime))
        cmdlog.Parameters.AddWithValue("?", logintime.ToShortTimeString)
        cmdlog.Parameters.AddWithValue("?", intEmpLogEntryNumber)
        cmdlog.ExecuteNonQuery()
        cmdlog.Dispose()
        myconn.Close()
    End Sub

    ''' <summary>
    ''' Compacts the three databases with compactdb3 and, only when that succeeded, puts the
    ''' compacted copies in place of the originals.
    ''' </summary>
    Public Sub compactandreplace()
        ' compactdb3 leaves either all three copies in place with the flag at 0, or no copies with
        ' the flag at 1.
        compactdb3()
        If compacterrorflag = 0 Then
            For Each dbname As String In New String() {"interocu", "interopt", "interops"}
                Dim myfile As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & dbname & "2.dll")
                ' CopyTo with overwrite True replaces the original, and the copy is then deleted.
                ' An exception here is not caught, so it stops the loop and leaves the remaining
                ' databases unreplaced.
                myfile.CopyTo(AppDomain.CurrentDomain.BaseDirectory & dbname & ".dll", True)
                myfile.Delete()
            Next
        End If
    End Sub

    ''' <summary>
    ''' The single-threaded apartment is needed for the Windows Forms message loop and for the Jet
    ''' engine's COM objects created later.
    ''' </summary>
    <STAThread()> _
    Public Sub main()
        Dim frmSplash As New FormSplash
        frmSplash.Show()

        Try
            ' Any top-level window whose title is exactly this string counts. If one is found, End
            ' stops this process at once, before the password is read.
            If FindWindow(vbNullString, "ZenraVex Server - www.cafeadmin.example") <> 0 Then
                End
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
            End
        End Try

        Try
            ' The key file and the encrypted password file must both exist. Otherwise, as on any
            ' exception in this block, the error is swallowed and dbp is left unassigned.
            Dim myfilepass As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interopk.dll")
            Dim myfilereport As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interopp.dll")
            If myfilepass.Exists And myfilereport.Exists Then
                Dim gspv As FileStream
                gspv = New FileStream(AppDomain.CurrentDomain.BaseDirectory & "interopk.dll", FileMode.Open)
                Dim rfbsp(rijndael.Key.Length - 1) As Byte
                ' Reads exactly as many bytes as the current key length, 32 with the default key
                ' size, and uses them as the key.
                gspv.Read(rfbsp, 0, rfbsp.Length)
                rijndael.Key = rfbsp
                gspv.Close()
                Dim gstv As FileStream
                gstv = New FileStream(AppDomain.CurrentDomain.BaseDirectory & "interopp.dll", FileMode.Open)
                Dim rfbst(rijndael.IV.Length - 1) As Byte
                ' Reading the 16 IV bytes leaves the stream positioned just after them, so the
                ' CryptoStream below decrypts only the rest of the file.
                gstv.Read(rfbst, 0, rfbst.Length)
                rijndael.IV = rfbst
                Dim trans As ICryptoTransform
                trans = rijndael.CreateDecryptor()
                Dim crypstream As CryptoStream
                crypstream = New CryptoStream(gstv, trans, CryptoStreamMode.Read)
                Dim dbpassread As New StreamReader(crypstream)
                ' StreamReader decodes the plaintext as UTF-8 by default. Closing it also closes
                ' the CryptoStream and the file stream under it.
                dbp = dbpassread.ReadToEnd
                dbpassread.Close()
            End If
        Catch ex As Exception
        End Try

        Try
            Dim frmMain As New MainForm
            Sleep(100)
            ' Application.Run shows MainForm and returns when it closes, which ends the program.
            ' MainForm is not shown before it: under Mono a form that Load disables before Run
            ' gives it its context takes no mouse click again once enabled.
            Application.Run(frmMain)
        Catch ex As Exception
            ' An exception that escapes the form's message loop is shown in full, and then
            ' Application.Exit ends the program.
            MsgBox(ex.ToString)
            Application.Exit()
        End Try
    End Sub

End Module
