' Loads the main MDI window and keeps watch over its clock and records while the program runs.
' Load shows the login dialog, checks the databases, compares the clock with the time stored in
' SysTimeRecord, reads admin, network and rate settings into shared fields, then creates hidden
' Form1 children, filling each from its Timer row when one exists. Each EmpLogin insert first
' increments intEmpLogEntryNumber. Afterwards Timeraddseconds advances dtprevious, checktimechange
' logs clock jumps against it, and two timers store the time and the Sales and Timer maxima for
' the next Load to compare. Closing completes the open login row when logoutflag is 0 and ends the
' process.
Partial Public Class MainForm

    Inherits System.Windows.Forms.Form

    Private Sub mainform_Load(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load

        ' mycon and mycons stay in use for most of this method. mycon carries the network
        ' settings, rates and sessions; mycons carries the Sales maxima. The outer Catch closes
        ' both.
        Dim mycon As New OleDb.OleDbConnection(myconnectionstringtime)

        Dim mycons As New OleDb.OleDbConnection(myconnectionstringsale)

        ' shopname holds this text only until the SettingsRate row further down sets it from its
        ' ShopName column; any code that reads shopname before then, while the dialogs below are
        ' open, gets this text.
        shopname = "registry.getshopname"
        Dim regtime As Microsoft.Win32.RegistryKey

        Try
            ' Type NoSync in the Windows Time service parameters tells that service not to set the
            ' clock from any time source, so the clock is not moved by the service between the
            ' checks below. Without write rights to the key, or on any other failure, the
            ' exception lands in the empty Catch and loading goes on with the setting unchanged.
            regtime = Reg.CreateSubKey("SYSTEM\CurrentControlSet\Services\W32Time\Parameters")
            regtime.SetValue("Type", "NoSync")
            regtime.Close()
        Catch ex As Exception
        End Try

        ' The screen mode is changed before the client area is sized, so the window is laid out
        ' for 1024 by 768 even when the switch was refused. ChangeRes wraps its whole body in a
        ' Try with an empty Catch, so this call cannot stop loading.
        ChangeRes(1024, 768, 32)
        Me.ClientSize = New System.Drawing.Size(1024, 768)

        ' Everything from here to the end of loading sits in this Try. The inner Try blocks handle
        ' the first database checks themselves; any other exception, including ones from the
        ' settings, rate and Timer reads further down, reaches the Catch at the end of the method,
        ' which ends the process whichever answer the user gives.
        Try

            Dim s As Integer

            'GET initial computer count
            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            s = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
            s = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

            If s > 10000 Then

                s = 3

            Else

                s = 3
            End If

            If s > 10000 Then

                s = 3

            Else

                s = 3
            End If

            If s > 10000 Then

                s = 3

            Else

                s = 3
            End If

            If s > 10000 Then

                s = 3

            Else

                s = 3
            End If

            If s > 10000 Then

                s = 3

            Else

                s = 3
            End If

            ' On reaching this line s is 3, because every If above assigns 3 in both branches,
            ' whatever the Val sums gave. broadcastPort is added and taken away again, so
            ' broadcastportl = 10000 + 3 * 23 - 8 = 10061 whatever broadcastPort holds at this
            ' point. The NCPort reads further down compare with this value and turn it back into 3
            ' through (10061 - 10000 + 8) / 23.
            broadcastportl = broadcastPort + 10000 + (s * 23 - 8) - broadcastPort

            ' Load waits here until the login dialog closes. Every EmpLogin row written below
            ' carries employname, so all of them are written only after the dialog has returned.
            frmLogin = New FormLogin
            frmLogin.ShowDialog()

            ' Three connections, one per connection string, are opened and closed one after
            ' another inside the Try below. Each Close in the Catch sits in its own Try, since the
            ' failure may come while any of them is open, already closed or not yet opened.
            Dim mycons1 As New OleDb.OleDbConnection(myconnectionstringsale)

            Dim mycondb As New OleDb.OleDbConnection(myconnectionstringtime)

            Dim mycon5db As New OleDb.OleDbConnection(myconnectionstringcust)

            ' This block reads the Admin password and the restore flag from the time database,
            ' runs queries on Sales and Timer, and makes sure a Passname row named 'unregistered'
            ' exists. A missing file, table or column makes one of these calls throw, and the
            ' Catch then shows the exception and offers the repair dialog.
            Try

                mycondb.Open()

                Dim emppassworddataadaptercreateview1 As New OleDb.OleDbDataAdapter
                Dim emppassworddatasetcreateview1 As DataSet = New DataSet
                Dim adminpasswordcommand1 As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from Emppassname where EmpName='Admin'", mycondb)
                emppassworddataadaptercreateview1.SelectCommand = adminpasswordcommand1
                emppassworddatasetcreateview1.Clear()
                emppassworddataadaptercreateview1.Fill(emppassworddatasetcreateview1, "Emppassname")
                lbltemp.DataBindings.Clear()
                ' Binding lbltemp.Text to Emppassname.EmployeePassword puts that column of the
                ' first fetched row into the label, whose Text is then copied and the binding
                ' cleared; every value in this method is read out of a DataSet in this way. With
                ' several Admin rows only the first one counts.
                lbltemp.DataBindings.Add(New Binding("Text", emppassworddatasetcreateview1, _
                            "Emppassname.EmployeePassword"))

                adminpassword = lbltemp.Text

                lbltemp.DataBindings.Clear()

                adminpasswordcommand1.Dispose()
                emppassworddatasetcreateview1.Dispose()

                Dim adminrestoredatasetcreateview1 As DataSet = New DataSet
                Dim adminrestorecommand1 As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from AdminPriv where Name='DoNotChange'", mycondb)
                ' The adapter is reused with a new SelectCommand for each query on mycondb. Each
                ' Fill goes into its own DataSet, so no rows from the earlier query reach the
                ' binding below.
                emppassworddataadaptercreateview1.SelectCommand = adminrestorecommand1
                adminrestoredatasetcreateview1.Clear()
                emppassworddataadaptercreateview1.Fill(adminrestoredatasetcreateview1, "AdminPriv")
                lbltemp.DataBindings.Clear()
                lbltemp.DataBindings.Add(New Binding("Text", adminrestoredatasetcreateview1, _
                            "AdminPriv.chkrestoredatabase"))

                ' Val turns empty or non-numeric text into 0, so a blank chkrestoredatabase reads
                ' as 0. The same column is read again from the same row after the clock checks,
                ' and that later read is the value left in adminrestore.
                adminrestore = Val(lbltemp.Text)

                lbltemp.DataBindings.Clear()

                adminrestorecommand1.Dispose()
                adminrestoredatasetcreateview1.Dispose()
                'Check Admin entry in sales
                mycons1.Open()
                Dim salesdataadaptercreateview1 As New OleDb.OleDbDataAdapter
                Dim salesdatasetcreateview1 As DataSet = New DataSet
                Dim salescommand1 As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "SELECT * FROM Sales where EmpName = 'Admin'", mycons1)
                salesdataadaptercreateview1.SelectCommand = salescommand1
                salesdatasetcreateview1.Clear()
                ' Filling from Sales through mycons1 makes a missing or unreadable Sales table
                ' throw here, into the Catch that offers repair.
                salesdataadaptercreateview1.Fill(salesdatasetcreateview1, "Sales")
                lbltemp.DataBindings.Clear()
                lbltemp.DataBindings.Add(New Binding("Text", salesdatasetcreateview1, _
                            "Sales.EmpName"))

                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""
                salescommand1.Dispose()
                salesdatasetcreateview1.Dispose()
                salesdataadaptercreateview1.Dispose()
                mycons1.Close()

                'Check Admin entry in timer
                Dim timerdatasetcreateviewtimersales As DataSet = New DataSet
                Dim timercommandtimersales As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "SELECT * FROM Timer where EmpName = 'Admin'", mycondb)
                emppassworddataadaptercreateview1.SelectCommand = timercommandtimersales
                timerdatasetcreateviewtimersales.Clear()
                ' The Timer query runs through the same adapter on mycondb, so a fault in the
                ' Timer table also surfaces inside this Try. The adapter is disposed and mycondb
                ' closed right after, as neither is used again.
                emppassworddataadaptercreateview1.Fill(timerdatasetcreateviewtimersales, "Timer")
                lbltemp.DataBindings.Clear()
                lbltemp.DataBindings.Add(New Binding("Text", timerdatasetcreateviewtimersales, _
                            "Timer.EmpName"))

                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""
                timercommandtimersales.Dispose()
                timerdatasetcreateviewtimersales.Dispose()
                emppassworddataadaptercreateview1.Dispose()
                mycondb.Close()


                'Check 'unregistered entry' in passname
                mycon5db.Open()
                Dim passnamedatacreateviewcust As New OleDb.OleDbDataAdapter
                Dim passnamedatasetcreateview1 As DataSet = New DataSet
                Dim passnamecommand1 As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from Passname where CustomerName = 'unregistered'", mycon5db)
                passnamedatacreateviewcust.SelectCommand = passnamecommand1
                passnamedatasetcreateview1.Clear()
                passnamedatacreateviewcust.Fill(passnamedatasetcreateview1, "Passname")
                ' BindingContext(...).Count is the number of rows fetched. With none, a Passname
                ' row named 'unregistered' is inserted through the still-open mycon5db, so after
                ' the first successful start the row exists and is not added again.
                If Me.BindingContext(passnamedatasetcreateview1, "Passname").Count = 0 Then
                    Dim passnameinsertcommand1 As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                    "INSERT INTO Passname(CustomerName) VALUES ('unregistered')", mycon5db)
                    passnameinsertcommand1.ExecuteNonQuery()
                    passnameinsertcommand1.Dispose()
                End If
                passnamecommand1.Dispose()
                passnamedatasetcreateview1.Dispose()
                passnamedatacreateviewcust.Dispose()
                mycon5db.Close()

            Catch ex As Exception
                MsgBox(ex.ToString)

                Try
                    mycons1.Close()
                Catch ex31 As Exception
                End Try

                Try
                    mycondb.Close()
                Catch ex32 As Exception
                End Try

                Try
                    mycon5db.Close()
                Catch ex32cust As Exception
                End Try

                ' In this Catch, Yes opens the repair dialog and loading then carries on below
                ' once it closes; No tells the user to reinstall, closes the form and ends the
                ' process. The Timer and SysTimeRecord checks below offer the same choice.
                If MsgBox("Repair/Restore database?", _
                     MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.Yes Then
                    Dim frmrepairrestore As New FormRepairRestore()
                    frmrepairrestore.ShowDialog()
                Else
                    MsgBox("Please reinstall program if error persists.", _
                           MsgBoxStyle.Exclamation, "ZenraVex")
                    ' End stops the process at once; Me.Close alone would not stop the rest of
                    ' this Load handler from running.
                    Me.Close()
                    End
                End If

            End Try

            Dim myconde As New OleDb.OleDbConnection(myconnectionstringtime)
            Dim timerdataadapter As OleDb.OleDbDataAdapter

            Dim timerstate As Integer

            Try

                timerdataadapter = New OleDb.OleDbDataAdapter
                myconde.Open()
                Dim timerdataset As DataSet = New DataSet
                Dim timercommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from Timer", myconde)
                timerdataadapter.SelectCommand = timercommand
                timerdataset.Clear()
                timerdataadapter.Fill(timerdataset, "Timer")

                ' timerstate is 1 when Timer holds any row and 0 when it is empty; the
                ' backward-clock branch below resets the clock only in the first case. If this
                ' query throws, timerstate keeps its initial value 0.
                If Me.BindingContext(timerdataset, "Timer").Count = 0 Then
                    timerstate = 0
                Else
                    timerstate = 1
                End If

                timercommand.Dispose()
                timerdataset.Dispose()
                timerdataadapter.Dispose()
                myconde.Close()

            Catch ex As Exception

                Try
                    myconde.Close()
                Catch ex33 As Exception
                End Try

                MsgBox(ex.ToString)

                If MsgBox("Repair/Restore database?", _
                     MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.Yes Then
                    Dim frmrepairrestore As New FormRepairRestore()
                    frmrepairrestore.ShowDialog()
                Else
                    MsgBox("Please reinstall program if error persists.", _
                           MsgBoxStyle.Exclamation, "ZenraVex")
                    Me.Close()
                    End
                End If

            End Try

            Dim myconsysrecord As New OleDb.OleDbConnection(myconnectionstringtime)
            Dim sysrecorddataadapter As OleDb.OleDbDataAdapter

            ' On success myconsysrecord is left open after this block: the branches of the clock
            ' check below run their SystemTime updates on it and close it. Only the Catch closes
            ' it here.
            Try

                sysrecorddataadapter = New OleDb.OleDbDataAdapter
                myconsysrecord.Open()
                Dim sysrecorddataset As DataSet = New DataSet
                Dim sysrecordcommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from SysTimeRecord where Name='systime'", myconsysrecord)
                sysrecorddataadapter.SelectCommand = sysrecordcommand
                sysrecorddataset.Clear()
                sysrecorddataadapter.Fill(sysrecorddataset, "SysTimeRecord")

                ' When no 'systime' row exists, initialtimesys becomes Now, so the span computed
                ' below is about zero and only the plain login row is written.
                If Me.BindingContext(sysrecorddataset, "SysTimeRecord").Count > 0 Then

                    lbltemp.DataBindings.Add(New Binding("Text", sysrecorddataset, _
                                 "SysTimeRecord.SystemTime"))

                    ' A stored SystemTime equal to the literal tested here is treated like a
                    ' missing row. CDate throws on text that is not a date, which sends control to
                    ' the Catch and its repair prompt.
                    If CDate(lbltemp.Text) = #12/30/1899# Then
                        initialtimesys = Now
                        lbltemp.DataBindings.Clear()
                        lbltemp.Text = ""
                    Else
                        initialtimesys = CDate(lbltemp.Text)
                        lbltemp.DataBindings.Clear()
                        lbltemp.Text = ""
                    End If

                Else

                    initialtimesys = Now

                End If

                sysrecordcommand.Dispose()

                Dim sysrecordcommandrestoredb As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
               "Select * from SysTimeRecord where Name='restoreddb'", myconsysrecord)
                sysrecorddataadapter.SelectCommand = sysrecordcommandrestoredb
                sysrecorddataset.Clear()
                sysrecorddataadapter.Fill(sysrecorddataset, "SysTimeRecord")
                ' A 'restoreddb' row is a one-time marker: when present, restoreddbflag becomes 1,
                ' restorecount(1) to restorecount(100) are set to 1 and the row is deleted, so the
                ' next start reads 0. restoreddbflag is used again in the network settings further
                ' down.
                If Me.BindingContext(sysrecorddataset, "SysTimeRecord").Count > 0 Then
                    restoreddbflag = 1
                    For intrestorecount As Integer = 1 To 100
                        restorecount(intrestorecount) = 1
                    Next
                    Dim sysrecorddeletecommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                   "DELETE from SysTimeRecord where (Name='restoreddb')", myconsysrecord)
                    sysrecorddeletecommand.ExecuteNonQuery()
                    sysrecorddeletecommand.Dispose()
                Else
                    restoreddbflag = 0
                End If
                sysrecordcommandrestoredb.Dispose()
                sysrecorddataset.Dispose()
                sysrecorddataadapter.Dispose()

            Catch ex As Exception

                Try
                    myconsysrecord.Close()
                Catch ex34 As Exception
                End Try

                MsgBox(ex.ToString)

                If MsgBox("Repair/Restore database?", _
                     MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.Yes Then
                    Dim frmrepairrestore As New FormRepairRestore()
                    frmrepairrestore.ShowDialog()
                Else
                    MsgBox("Please reinstall program if error persists.", _
                           MsgBoxStyle.Exclamation, "ZenraVex")
                    Me.Close()
                    End
                End If

            End Try
            'If system time changed to a past time
            Dim oldtime As String
            Dim dtnewtime As Date
            Dim dtnewtimetemp As Date
            Dim elapsedtime As System.TimeSpan
            ' initialtimesys is the last stored time, or Now when none was usable, so a negative
            ' span means the clock now reads earlier than the program last recorded. Example:
            ' stored 10:30 and clock 10:10 give -1200 seconds and the backward branch; clock 10:40
            ' gives 600 seconds, under the 900 tested below, and only the login row is written.
            elapsedtime = Now.Subtract(initialtimesys)


            If elapsedtime.TotalSeconds < 0 Then


                ' With rows in Timer the clock is put back to the recorded time and three EmpLogin
                ' rows follow: the detected change, the reset, and the new open login.
                ' dtnewtimetemp keeps the clock reading from before the reset for the first of
                ' them.
                If timerstate = 1 Then

                    dtnewtimetemp = Now
                    dtnewtime = initialtimesys

                    ' The Boolean result is not tested: when the clock cannot be set,
                    ' SetDeviceTime has already told the user, and the rows below are written all
                    ' the same.
                    SetDeviceTime(initialtimesys)
                    MsgBox("System Time was set earlier than the last recorded System Time" & vbNewLine _
                           & vbNewLine & "and was set back to the last recorded System Time." _
                           , MsgBoxStyle.Information, "ZenraVex")

                    ' Each EmpLogin insert takes the next number, incremented first, so the three
                    ' rows of this branch get consecutive numbers.
                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                    ' Short date and short time drop the seconds, so a recorded 10:30:45 appears
                    ' as 10:30 in the logged name.
                    oldtime = "oldtime = " & dtnewtime.ToShortDateString _
                    & " " & dtnewtime.ToShortTimeString
                    'Add to database
                    Dim myconlog1 As New OleDb.OleDbConnection(myconnectionstringtime)
                    myconlog1.Open()
                    ' OleDb fills ? markers by position, so the single parameter added next
                    ' becomes EmpName; the dates, times and entry number go into the SQL text as
                    ' quoted strings in the current culture's format.
                    Dim myemploginaddcommanderror As OleDb.OleDbCommand = _
                             New OleDb.OleDbCommand("INSERT INTO EmpLogin " _
                             & "(EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" _
                             & dtnewtimetemp & "','" _
                             & dtnewtimetemp.ToShortTimeString & "','" _
                             & dtnewtimetemp & "','" _
                             & dtnewtimetemp.ToShortTimeString & "','" _
                             & (intEmpLogEntryNumber) & "')", myconlog1)
                    myemploginaddcommanderror.Parameters.AddWithValue("@EmpName", employname _
                             & " - bios reset /or time changed to earlier time | " & oldtime)
                    myemploginaddcommanderror.ExecuteNonQuery()
                    myemploginaddcommanderror.Dispose()

                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                    ' timelogin and strtimelogin are the DateIn and TimeIn text that
                    ' MainForm_Closing matches to close this login row, so both are taken from the
                    ' same value that the login insert below uses.
                    timelogin = Now
                    strtimelogin = timelogin.ToShortTimeString
                    ' The reset row is stamped five seconds after timelogin, e.g. 10:30:00 gives
                    ' 10:30:05. Its DateIn text keeps the seconds and so differs from the login
                    ' row's, and the Closing update, which matches DateIn and TimeIn, does not
                    ' touch it.
                    dtnewtimetemp = System.DateTime.Now.AddSeconds(5)

                    oldtime = "timeonrecord = " & dtnewtime.ToShortDateString _
                    & " " & dtnewtime.ToShortTimeString

                    Dim myemploginaddcommandtime As OleDb.OleDbCommand = _
                             New OleDb.OleDbCommand("INSERT INTO EmpLogin " _
                             & "(EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" _
                             & dtnewtimetemp & "','" _
                             & dtnewtimetemp.ToShortTimeString & "','" _
                             & dtnewtimetemp & "','" _
                             & dtnewtimetemp.ToShortTimeString & "','" _
                             & (intEmpLogEntryNumber) & "')", myconlog1)
                    myemploginaddcommandtime.Parameters.AddWithValue("@EmpName", employname _
                             & " - reset system time by ZenraVex | " & oldtime)
                    myemploginaddcommandtime.ExecuteNonQuery()
                    myemploginaddcommandtime.Dispose()

                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                    ' This row leaves Dateout and Timeout empty; its DateIn and TimeIn are the
                    ' timelogin values that Closing matches in order to fill them in.
                    Dim myemploginaddcommand11 As OleDb.OleDbCommand = _
                             New OleDb.OleDbCommand("INSERT INTO Emplogin " _
                             & "(EmpName,DateIn,TimeIn,EntryNumber)" _
                             & "VALUES (?,'" _
                             & timelogin & "','" _
                             & timelogin.ToShortTimeString & "','" _
                             & (intEmpLogEntryNumber) & "')", myconlog1)
                    ' If(employname, String.Empty) passes an empty string when employname is
                    ' Nothing, instead of a null parameter value.
                    myemploginaddcommand11.Parameters.AddWithValue("@EmpName", If(employname, String.Empty))

                    myemploginaddcommand11.ExecuteNonQuery()
                    myemploginaddcommand11.Dispose()
                    myconlog1.Close()
                    ' This branch stores no new SystemTime, since the clock was put back to the
                    ' recorded value; it only closes myconsysrecord, left open by the read above.
                    myconsysrecord.Close()
                ElseIf timerstate = 0 Then


                    ' With Timer empty the clock is left as the user set it. No ends the process
                    ' before any row is written; Yes logs the change and the login and makes the
                    ' current time the new reference.
                    If MsgBox("System Time was set earlier than the last recorded System Time." _
                      & vbNewLine _
                      & vbNewLine & "Continue anyway?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.No _
                      Then
                        End
                    End If

                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                    timelogin = Now
                    strtimelogin = timelogin.ToShortTimeString
                    dtnewtimetemp = System.DateTime.Now.AddSeconds(5)

                    oldtime = "oldtime = " & initialtimesys.ToShortDateString _
                    & " " & initialtimesys.ToShortTimeString

                    'Add to database
                    Dim myconlog2 As New OleDb.OleDbConnection(myconnectionstringtime)
                    myconlog2.Open()

                    Dim myemploginaddcommanderror As OleDb.OleDbCommand = _
                             New OleDb.OleDbCommand("INSERT INTO EmpLogin " _
                             & "(EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" _
                             & dtnewtimetemp & "','" _
                             & dtnewtimetemp.ToShortTimeString & "','" _
                             & dtnewtimetemp & "','" _
                             & dtnewtimetemp.ToShortTimeString & "','" _
                             & (intEmpLogEntryNumber) & "')", myconlog2)
                    myemploginaddcommanderror.Parameters.AddWithValue("@EmpName", employname _
                             & " - bios reset /or time changed to earlier time | " & oldtime)

                    myemploginaddcommanderror.ExecuteNonQuery()
                    myemploginaddcommanderror.Dispose()

                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                    Dim myemploginaddcommand11 As OleDb.OleDbCommand = _
                             New OleDb.OleDbCommand("INSERT INTO Emplogin " _
                             & "(EmpName,DateIn,TimeIn,EntryNumber)" _
                             & "VALUES (?,'" _
                             & timelogin & "','" _
                             & timelogin.ToShortTimeString & "','" _
                             & (intEmpLogEntryNumber) & "')", myconlog2)
                    myemploginaddcommand11.Parameters.AddWithValue("@EmpName", If(employname, String.Empty))

                    myemploginaddcommand11.ExecuteNonQuery()
                    myemploginaddcommand11.Dispose()

                    myconlog2.Close()

                    ' Both initialtimesys and the stored 'systime' take the current time, so the
                    ' earlier clock becomes the reference and the next start does not report the
                    ' same jump again.
                    initialtimesys = Now

                    ' The update runs on myconsysrecord, still open from the read above, which is
                    ' closed next. Now goes into the SQL as text in the current culture's format,
                    ' which CDate reads back at the next start.
                    Dim timersysrecordcommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                                                                "Update SysTimeRecord Set SystemTime = '" _
                                                                & Now & "' where Name = 'systime'", myconsysrecord)
                    timersysrecordcommand.ExecuteNonQuery()
                    timersysrecordcommand.Dispose()
                    myconsysrecord.Close()

                End If

                'If system time changed to a future time
            Else
                elapsedtime = System.DateTime.Now.Subtract(initialtimesys)
                ' 900 seconds is fifteen minutes: stored 10:00:00 and clock 10:14:59 give 899
                ' seconds and a plain login, while 10:15:00 gives 900 and the gap is reported and
                ' logged.
                If elapsedtime.TotalSeconds >= 900 Then
                    Dim myconde2 As New OleDb.OleDbConnection(myconnectionstringtime)
                    Dim timerdataadapter2 As New OleDb.OleDbDataAdapter
                    Dim timerdataset2 As DataSet = New DataSet

                    myconde2.Open()
                    ' This SELECT runs on mycon, which is not yet opened at this point. Fill opens
                    ' a closed connection for its query and closes it again, so mycon is still
                    ' closed when it is opened for the settings below.
                    Dim timercommand2 As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                    "Select * from Timer", mycon)
                    timerdataadapter2.SelectCommand = timercommand2
                    timerdataset2.Clear()
                    timerdataadapter2.Fill(timerdataset2, "Timer")

                    ' With Timer rows the user is asked about a power cut; Yes opens Formbrownout,
                    ' while No skips it and the gap is logged below as an inactive timer or later
                    ' time.
                    If Me.BindingContext(timerdataset2, "Timer").Count > 0 Then
                        If MsgBox("Timer was inactive for fifteen minutes or more. Is this due to a shopwide power interruption?" _
                        , MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.Yes Then
                            Dim frmbrownout As New Formbrownout
                            frmbrownout.ShowDialog()
                            ' Only a flag set to 1 by Formbrownout counts. dateofbrownout takes
                            ' the last recorded time, from which each station's BrownoutTime is
                            ' increased in the restore loop further down.
                            If brownoutfromformbrownoutflag = 1 Then
                                intbrownoutflag = 1
                                dateofbrownout = initialtimesys
                            End If


                        End If
                    Else
                        ' With Timer empty a long gap is reported as a later clock or an idle
                        ' period. No disposes the Timer query objects, closes myconde2 and ends
                        ' the process.
                        If MsgBox("System Time was changed to a later time or" _
                      & vbNewLine _
                      & vbNewLine & "Timer was inactive for fifteen minutes or more." _
                      & vbNewLine _
                      & vbNewLine & "Continue anyway?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.No _
                      Then
                            timerdataset2.Dispose()
                            timerdataadapter2.Dispose()
                            myconde2.Close()
                            End
                        End If

                    End If

                    timerdataset2.Dispose()
                    timerdataadapter2.Dispose()
                    myconde2.Close()


                    ' Unless the process ended above, the gap is logged here whatever the answers
                    ' were: one gap row and then the open login row.
                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                    timelogin = Now
                    strtimelogin = timelogin.ToShortTimeString
                    dtnewtimetemp = System.DateTime.Now.AddSeconds(5)

                    oldtime = "oldtime = " & initialtimesys.ToShortDateString _
                    & " " & initialtimesys.ToShortTimeString

                    Dim temptime As String

                    ' temptime holds the last recorded time as short date and short time and goes
                    ' into the power-cut row; oldtime carries the same text with a prefix for the
                    ' other row.
                    temptime = initialtimesys.ToShortDateString _
                    & " " & initialtimesys.ToShortTimeString

                    'Add to database
                    Dim myconlog3 As New OleDb.OleDbConnection(myconnectionstringtime)
                    myconlog3.Open()

                    ' Both branches write a gap row and then the open login row, each taking the
                    ' next entry number; they differ only in the EmpName text, where a confirmed
                    ' power cut carries temptime.
                    If intbrownoutflag = 1 Then


                        Dim myemploginaddcommanderror As OleDb.OleDbCommand = _
                                 New OleDb.OleDbCommand("INSERT INTO EmpLogin " _
                                 & "(EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" _
                                 & dtnewtimetemp & "','" _
                                 & dtnewtimetemp.ToShortTimeString & "','" _
                                 & dtnewtimetemp & "','" _
                                 & dtnewtimetemp.ToShortTimeString & "','" _
                                 & (intEmpLogEntryNumber) & "')", myconlog3)
                        myemploginaddcommanderror.Parameters.AddWithValue("@EmpName", employname _
                                 & " - Power Interruption Time = " & temptime)
                        myemploginaddcommanderror.ExecuteNonQuery()
                        myemploginaddcommanderror.Dispose()


                        intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                        Dim myemploginaddcommand11b1 As OleDb.OleDbCommand = _
                             New OleDb.OleDbCommand("INSERT INTO Emplogin " _
                             & "(EmpName,DateIn,TimeIn,EntryNumber)" _
                             & "VALUES (?,'" _
                             & timelogin & "','" _
                             & timelogin.ToShortTimeString & "','" _
                             & (intEmpLogEntryNumber) & "')", myconlog3)
                        myemploginaddcommand11b1.Parameters.AddWithValue("@EmpName", If(employname, String.Empty))
                        myemploginaddcommand11b1.ExecuteNonQuery()
                        myemploginaddcommand11b1.Dispose()
                        myconlog3.Close()

                    Else
                        Dim myemploginaddcommanderror As OleDb.OleDbCommand = _
                                New OleDb.OleDbCommand("INSERT INTO EmpLogin " _
                                & "(EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" _
                                & dtnewtimetemp & "','" _
                                & dtnewtimetemp.ToShortTimeString & "','" _
                                & dtnewtimetemp & "','" _
                                & dtnewtimetemp.ToShortTimeString & "','" _
                                & (intEmpLogEntryNumber) & "')", myconlog3)
                        myemploginaddcommanderror.Parameters.AddWithValue("@EmpName", employname _
                                & " - inactive timer /or time changed to later time | " & oldtime)
                        myemploginaddcommanderror.ExecuteNonQuery()
                        myemploginaddcommanderror.Dispose()

                        intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                        Dim myemploginaddcommand11 As OleDb.OleDbCommand = _
                                 New OleDb.OleDbCommand("INSERT INTO Emplogin " _
                                 & "(EmpName,DateIn,TimeIn,EntryNumber)" _
                                 & "VALUES (?,'" _
                                 & timelogin & "','" _
                                 & timelogin.ToShortTimeString & "','" _
                                 & (intEmpLogEntryNumber) & "')", myconlog3)
                        myemploginaddcommand11.Parameters.AddWithValue("@EmpName", If(employname, String.Empty))
                        myemploginaddcommand11.ExecuteNonQuery()
                        myemploginaddcommand11.Dispose()
                        myconlog3.Close()
                    End If

                    ' As in the backward case, the current time becomes the new reference in
                    ' initialtimesys and in 'systime', so this gap is not reported again at the
                    ' next start.
                    initialtimesys = Now

                    Dim timersysrecordcommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                                                                "Update SysTimeRecord Set SystemTime = '" _
                                                                & Now & "' where Name = 'systime'", myconsysrecord)
                    timersysrecordcommand.ExecuteNonQuery()
                    timersysrecordcommand.Dispose()
                    myconsysrecord.Close()

                Else

                    ' A gap under 900 seconds writes only the open login row; SystemTime is left
                    ' for TimerChangeTime_Tick to update.
                    Dim myconde2 As New OleDb.OleDbConnection(myconnectionstringtime)

                    timelogin = Now
                    strtimelogin = timelogin.ToShortTimeString

                    myconde2.Open()

                    intEmpLogEntryNumber = intEmpLogEntryNumber + 1
                    Dim myemploginaddcommand11 As OleDb.OleDbCommand = _
                             New OleDb.OleDbCommand("INSERT INTO Emplogin " _
                             & "(EmpName,DateIn,TimeIn,EntryNumber)" _
                             & "VALUES (?,'" _
                             & timelogin & "','" _
                             & timelogin.ToShortTimeString & "','" _
                             & (intEmpLogEntryNumber) & "')", myconde2)
                    myemploginaddcommand11.Parameters.AddWithValue("@EmpName", If(employname, String.Empty))
                    myemploginaddcommand11.ExecuteNonQuery()
                    myemploginaddcommand11.Dispose()
                    myconde2.Close()
                    myconsysrecord.Close()

                End If

            End If

            ' The handler is removed again in MainForm_Closing; SystemEvents events are static, so
            ' a handler left attached would keep this form referenced.
            AddHandler Microsoft.Win32.SystemEvents.TimeChanged, _
                    New EventHandler(AddressOf TimeChanged)
            ' TimerChangeTime starts before the rest of loading, so its ticks keep SystemTime
            ' current from this point on, not only once the child forms exist.
            TimerChangeTime.Start()

            frmb = New Formb
            frmb.MdiParent = Me
            frmb.Show()
            lblloading.Visible = True
            ProgressBar1.Visible = True
            ' Me.Enabled = False keeps the window from taking input while the children are built;
            ' Timer1_Tick sets it back.
            Me.Enabled = False

            ' Every privilege flag comes from the single AdminPriv row named 'DoNotChange' through
            ' Val, so an empty or non-numeric column reads as 0. adminrestore is read a second
            ' time here, from the same row as before the clock check.
            Dim mycon4 As OleDb.OleDbConnection = _
           New OleDb.OleDbConnection(myconnectionstringtime)
            Dim adminprivdataadapter1 As OleDb.OleDbDataAdapter = _
                New OleDb.OleDbDataAdapter
            Dim adminprivdatasetcreateview1 As DataSet = New DataSet
            mycon4.Open()

            Dim admininternalcommand As OleDb.OleDbCommand = _
                    New OleDb.OleDbCommand("Select * from AdminPriv where Name='DoNotChange'" _
                    , mycon4)
            adminprivdataadapter1.SelectCommand = admininternalcommand
            adminprivdatasetcreateview1.Clear()
            adminprivdataadapter1.Fill(adminprivdatasetcreateview1, "AdminPriv")

            lbltemp.DataBindings.Clear()
            lbltemp.DataBindings.Add(New Binding("Text", adminprivdatasetcreateview1, _
                        "AdminPriv.chkitems"))
            adminitems = Val(lbltemp.Text)

            lbltemp.DataBindings.Clear()
            lbltemp.DataBindings.Add(New Binding("Text", adminprivdatasetcreateview1, _
                        "AdminPriv.chkeditdatabase"))
            admindatabase = Val(lbltemp.Text)

            lbltemp.DataBindings.Clear()
            lbltemp.DataBindings.Add(New Binding("Text", adminprivdatasetcreateview1, _
                        "AdminPriv.chkemployees"))
            adminemployees = Val(lbltemp.Text)

            lbltemp.DataBindings.Clear()
            lbltemp.DataBindings.Add(New Binding("Text", adminprivdatasetcreateview1, _
                        "AdminPriv.chkrestoredatabase"))
            adminrestore = Val(lbltemp.Text)

            lbltemp.DataBindings.Clear()
            lbltemp.DataBindings.Add(New Binding("Text", adminprivdatasetcreateview1, _
                        "AdminPriv.chkmonthly"))
            adminmonthly = Val(lbltemp.Text)

            lbltemp.DataBindings.Clear()
            lbltemp.DataBindings.Add(New Binding("Text", adminprivdatasetcreateview1, _
                        "AdminPriv.chknetwork"))
            adminnetwork = Val(lbltemp.Text)
            ' adminrate has no column of its own; it copies the chknetwork flag.
            adminrate = adminnetwork

            lbltemp.DataBindings.Clear()
            lbltemp.DataBindings.Add(New Binding("Text", adminprivdatasetcreateview1, _
                        "AdminPriv.chkfreesession"))
            adminfreesession = Val(lbltemp.Text)

            lbltemp.DataBindings.Clear()
            lbltemp.DataBindings.Add(New Binding("Text", adminprivdatasetcreateview1, _
                        "AdminPriv.chkdesktop"))
            admindesktop = Val(lbltemp.Text)
            lbltemp.DataBindings.Clear()

            admininternalcommand.Dispose()
            adminprivdataadapter1.Dispose()
            adminprivdatasetcreateview1.Dispose()
            mycon4.Close()

            Dim ipdataadapter As OleDb.OleDbDataAdapter
            ipdataadapter = New OleDb.OleDbDataAdapter
            ' mycon opens here and stays open for the rest of Load. ipdataadapter and ipdataset
            ' serve every later SettingsIp, SettingsRate and Timer query on it and are disposed
            ' only at the end of loading, on either of the two return paths.
            mycon.Open()
            Dim ipdataset As DataSet = New DataSet
            Dim ipcommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
            "Select * from SettingsIp where ComputerName ='Network Control'", mycon)
            ipdataadapter.SelectCommand = ipcommand
            ipdataadapter.Fill(ipdataset, "SettingsIp")

            lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsIp.IPAddress"))

            ' networkcontrol takes the IPAddress column of the 'Network Control' row. 'on' and
            ' 'off' pick the branches below, a stored '0' is treated as empty, and an empty value
            ' later opens the IP settings dialog. Any other text runs neither branch.
            networkcontrol = lbltemp.Text

            If networkcontrol = "0" Then
                networkcontrol = ""
            End If

            lbltemp.DataBindings.Clear()

            lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsIp.ComputerPort"))

            ' The ComputerPort column of the same row carries pausestrict, read through Val.
            pausestrict = Val(lbltemp.Text)

            lbltemp.DataBindings.Clear()

            'check for networkcontrol = off at startup

            ipcommand.Dispose()

            If networkcontrol = "on" Then

                'delete restoreddbflag queries
                If restoreddbflag = 1 Then
                    ' After a restore marker the whole Timer table is emptied and the flag reset,
                    ' so the Timer check further down finds no rows and creates empty children.
                    ' This happens only when networkcontrol is 'on'.
                    restoreddbflag = 0
                    Dim mydeletetimercommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                                                                  "DELETE from Timer", mycon)

                    mydeletetimercommand.ExecuteNonQuery()
                    mydeletetimercommand.Dispose()
                End If

                'get number of nc
                Dim commandnc As OleDb.OleDbCommand
                commandnc = New OleDb.OleDbCommand("Select * from SettingsIp where ComputerName ='NCPort'", mycon)
                ipdataadapter.SelectCommand = commandnc

                ipdataset.Clear()
                ipdataadapter.Fill(ipdataset, "SettingsIp")
                lblnc.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsIp.ComputerPort"))

                ' The limit on the left reduces to broadcastportl, 10061, because the
                ' broadcastPort and 10000 terms cancel. A stored NCPort value v above it gives nc
                ' = (10061 - 10000 + 8) / 23 = 3; otherwise nc = (v - 10000 + 8) / 23, so 10038
                ' gives 46 / 23 = 2 and 10015 gives 1. The / is floating division, converted when
                ' stored in nc. The 'off' branch repeats this rule.
                If Val(lblnc.Text) > broadcastPort + 10000 + broadcastportl - 10000 - broadcastPort Then
                    nc = broadcastPort + 10000 + (broadcastportl - 10000 + 8) / 23 - 10000 - broadcastPort
                Else
                    nc = broadcastPort + 10000 + (Val(lblnc.Text) - 10000 + 8) / 23 - 10000 - broadcastPort
                End If

                commandnc.Dispose()

                ' Each index cc reads the SettingsIp row named 'Computer ' plus cc, such as
                ' 'Computer 2', into clientip and clientPort, then shows the control named lblNet
                ' plus cc and enables the one named Button plus cc. The name search covers only
                ' the form's direct Controls, so a control placed inside a panel or group box is
                ' not found and stays as it was.
                For cc = 1 To nc
                    computername(cc) = "Computer " & cc

                    Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                    "Select * from SettingsIp where ComputerName ='" & computername(cc) & "'", mycon)
                    ipdataadapter.SelectCommand = command
                    ipdataset.Clear()
                    ipdataadapter.Fill(ipdataset, "SettingsIp")
                    lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                                "SettingsIp.IPAddress"))
                    clientip(cc) = lbltemp.Text
                    lbltemp.DataBindings.Clear()
                    lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                                "SettingsIp.ComputerPort"))
                    clientPort(cc) = lbltemp.Text
                    lbltemp.DataBindings.Clear()
                    'show connection indicator of connected computer
                    For Each ctrl In Controls
                        If ctrl.Name = "lblNet" & cc Then
                            ctrl.Visible = True
                            Exit For
                        End If
                    Next

                    'enable connected computer
                    For Each ctrl In Controls
                        If ctrl.Name = "Button" & cc Then
                            ctrl.Enabled = True
                            Exit For
                        End If
                    Next

                Next
                'enabled other computers
                Button101.Enabled = True
                btnview.Enabled = True

                'get server ip
                Dim ipcommandserver As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from SettingsIp where ComputerName ='Server Computer'", mycon)
                ipdataadapter.SelectCommand = ipcommandserver
                ipdataset.Clear()
                ipdataadapter.Fill(ipdataset, "SettingsIp")
                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsIp.IPAddress"))
                serverIp = lbltemp.Text
                lbltemp.DataBindings.Clear()
                ipcommandserver.Dispose()

                'get gateway ip
                Dim ipcommandgateway As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from SettingsIp where ComputerName ='Gateway'", mycon)
                ipdataadapter.SelectCommand = ipcommandgateway
                ipdataset.Clear()
                ipdataadapter.Fill(ipdataset, "SettingsIp")
                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsIp.IPAddress"))
                gatewayIp = lbltemp.Text
                lbltemp.DataBindings.Clear()
                ipcommandgateway.Dispose()

                'get broadcast port 
                Dim ipcommandbroadcast As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from SettingsIp where ComputerName ='Broadcast Computer'", mycon)
                ipdataadapter.SelectCommand = ipcommandbroadcast
                ipdataset.Clear()
                ipdataadapter.Fill(ipdataset, "SettingsIp")
                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsIp.ComputerPort"))
                ' broadcastPort is read only here, after its use in broadcastportl and nc above,
                ' where it cancels out; this value is the port the listener test below binds.
                broadcastPort = lbltemp.Text
                lbltemp.DataBindings.Clear()
                ipcommandbroadcast.Dispose()

                'get rebootclient
                Dim ipcommandreboot As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from SettingsIp where ComputerName ='RebootClient'", mycon)
                ipdataadapter.SelectCommand = ipcommandreboot
                ipdataset.Clear()
                ipdataadapter.Fill(ipdataset, "SettingsIp")
                lbltemp.DataBindings.Add(New Binding("Tag", ipdataset, _
                            "SettingsIp.ComputerPort"))
                ' The ComputerPort column is bound to Tag rather than Text, and rebootclient is
                ' compared with 1; when equal, mnucloseclientprograms is disabled.
                rebootclient = lbltemp.Tag
                If rebootclient = 1 Then
                    mnucloseclientprograms.Enabled = False
                End If
                lbltemp.DataBindings.Clear()
                ipcommandreboot.Dispose()


                'checks connections in lan/switch or router
                Dim test25connection As Net.Sockets.TcpListener
                Try
                    ' Starting a TcpListener on serverIp and broadcastPort succeeds only when that
                    ' address belongs to this machine and the port is free, so a failure is
                    ' reported as the server not being connected. IPAddress.Parse also throws here
                    ' on text that is not an address, such as an empty serverIp.
                    test25connection = New Net.Sockets.TcpListener _
                (Net.IPAddress.Parse(serverIp), broadcastPort)
                    test25connection.Start()

                Catch ex25 As Exception
                    If MsgBox("Server is not connected." _
                    & vbNewLine _
                    & vbNewLine & "Please check server network connections/settings or ZenraVex network settings." _
                    & vbNewLine _
                    & vbNewLine & "Close this program?" _
                    , vbQuestion + vbYesNo, "ZenraVex") _
                    = vbYes Then

                        Try
                            test25connection.Stop()
                        Catch
                        End Try

                        End
                    Else
                        If MsgBox("Run this program without network control?" _
                    , vbQuestion + vbYesNo, "ZenraVex") _
                    = vbYes Then
                            ' networkcontrol switches to 'off' here, so StartUDPReceiver below is
                            ' skipped and Timercheckconnection is not started at the end, although
                            ' the rest of the 'on' branch, including the client access password
                            ' read, still runs. A No to both questions keeps 'on' and loading goes
                            ' on after the failed test.
                            networkcontrol = "off"

                            ' Switching network control off is recorded as its own EmpLogin row,
                            ' with in and out both set to the current time.
                            Dim myconemployeelogin As New OleDb.OleDbConnection(myconnectionstringtime)
                            myconemployeelogin.Open()

                            intEmpLogEntryNumber = intEmpLogEntryNumber + 1

                            'display login  time
                            Dim myemploginaddcommanderror As OleDb.OleDbCommand = _
                                     New OleDb.OleDbCommand("INSERT INTO EmpLogin " _
                                     & "(EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,'" _
                                     & DateAndTime.Now & "','" _
                                     & DateAndTime.Now.ToShortTimeString & "','" _
                                     & DateAndTime.Now & "','" _
                                     & DateAndTime.Now.ToShortTimeString & "','" _
                                     & (intEmpLogEntryNumber) & "')", myconemployeelogin)
                            myemploginaddcommanderror.Parameters.AddWithValue("@EmpName", employname _
                                     & " - disabled network control")
                            myemploginaddcommanderror.ExecuteNonQuery()
                            myemploginaddcommanderror.Dispose()
                            myconemployeelogin.Close()
                        End If
                    End If

                End Try

                'checks client connection

                Try

                    ' The listener served only to test the bind and is stopped at once. If the
                    ' test above failed, this Stop may throw, and the network message below is
                    ' shown.
                    test25connection.Stop()
                Catch exceptio As Exception
                    MsgBox( _
"Please check network(lan/switch/router) connections or if network settings are correct.", _
                                MsgBoxStyle.Information, "ZenraVex")
                End Try

                'get client access password

                Dim clientaccesscommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                "Select * from SettingsIp where ComputerName ='ClientAccessPassword'", mycon)
                ipdataadapter.SelectCommand = clientaccesscommand
                ipdataset.Clear()
                ipdataadapter.Fill(ipdataset, "SettingsIp")
                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsIp.IPAddress"))
                clientaccesspassword = lbltemp.Text
                lbltemp.DataBindings.Clear()
                clientaccesscommand.Dispose()
                ' Only when networkcontrol is still 'on' after the listener test is the UDP
                ' receiver started.
                If networkcontrol = "on" Then StartUDPReceiver()

            ElseIf networkcontrol = "off" Then

                mnuShutdown.Enabled = False

                Dim commandnc As OleDb.OleDbCommand
                commandnc = New OleDb.OleDbCommand("Select * from SettingsIp where ComputerName ='NCPort'", mycon)
                ipdataadapter.SelectCommand = commandnc
                ipdataset.Clear()
                ipdataadapter.Fill(ipdataset, "SettingsIp")
                lblnc.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsIp.ComputerPort"))

                If Val(lblnc.Text) > broadcastPort + 10000 + broadcastportl - 10000 - broadcastPort Then
                    nc = broadcastPort + 10000 + (broadcastportl - 10000 + 8) / 23 - 10000 - broadcastPort
                Else
                    nc = broadcastPort + 10000 + (Val(lblnc.Text) - 10000 + 8) / 23 - 10000 - broadcastPort
                End If

                commandnc.Dispose()

                ' The same nc rule as in the 'on' branch applies, but nothing is read into
                ' clientip and clientPort and no lblNet indicator is shown; only the Button
                ' controls are enabled. The children created further down take whatever clientip
                ' and clientPort held before.
                For cc = 1 To nc
                    ipdataset = New DataSet
                    computername(cc) = "Computer " & cc

                    Dim command2 As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                    "Select * from SettingsIp where ComputerName ='" & computername(cc) & "'", mycon)
                    ipdataadapter.SelectCommand = command2
                    ipdataset.Clear()
                    ipdataadapter.Fill(ipdataset, "SettingsIp")

                    'enable connected computer
                    For Each ctrl In Controls
                        If ctrl.Name = "Button" & cc Then
                            ctrl.Enabled = True
                            Exit For
                        End If
                    Next

                Next
                'enable other computers
                Button101.Enabled = True
                btnview.Enabled = True

            End If

            ' From here the SettingsRate row named 'Computer Timer' fills ipdataset. The rate
            ' labels keep their bindings after being read, unlike lbltemp, whose binding is
            ' cleared after each read.
            Dim ratecommand As OleDb.OleDbCommand
            ratecommand = New OleDb.OleDbCommand("Select * from SettingsRate where ComputerName ='Computer Timer'", mycon)
            ipdataadapter.SelectCommand = ratecommand
            ipdataset.Clear()
            ipdataadapter.Fill(ipdataset, "SettingsRate")
            lbllow.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.LowRate"))
            ratelow = Val(lbllow.Text)
            lblhigh.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.HighRate"))
            ratehigh = Val(lblhigh.Text)

            ' When ratehigh is 0 both internet menus are disabled here, whatever NoInternetAccess
            ' holds; otherwise a NoInternetAccess of 0 disables mnuallowinternet, 1 disables
            ' mnudenyinternet, and any other value leaves both enabled.
            If ratehigh = 0 Then
                mnuallowinternet.Enabled = False
                mnudenyinternet.Enabled = False
            End If

            lblpromoindex.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.PromoName"))
            promoindex = Val(lblpromoindex.Text)

            lblpreviouspromoindex.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.PreviousPromoIndex"))
            intPreviousPromoIndex = Val(lblpreviouspromoindex.Text)

            lblsingle.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.SingleRate"))
            ratesingle = Val(lblsingle.Text)

            lblminrental.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.MinimumRental"))

            lblGracePeriod.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.GracePeriod"))

            minrentalrate = Val(lblminrental.Text)
            mGracePeriod = Val(lblGracePeriod.Text)

            lbltemp.Text = ""

            lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.NoInternetAccess"))

            nointernetaccess = Val(lbltemp.Text)

            If nointernetaccess = 0 Then

                mnuallowinternet.Enabled = False

            ElseIf nointernetaccess = 1 Then

                mnudenyinternet.Enabled = False

            End If

            lbltemp.DataBindings.Clear()
            lbltemp.Text = ""

            ' The ten ProgN columns are read in one Try: if a column is missing, its Binding
            ' throws when added, so the ProgN values before it are set while that one and the
            ' later ones keep their former values. Each name is also kept in lower case in prog1l
            ' to prog10l.
            Try

                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsRate.Prog1"))
                prog1 = lbltemp.Text
                prog1l = prog1.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""

                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsRate.Prog2"))
                prog2 = lbltemp.Text
                prog2l = prog2.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""

                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsRate.Prog3"))
                prog3 = lbltemp.Text
                prog3l = prog3.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""


                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsRate.Prog4"))
                prog4 = lbltemp.Text
                prog4l = prog4.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""

                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                             "SettingsRate.Prog5"))
                prog5 = lbltemp.Text
                prog5l = prog5.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""

                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsRate.Prog6"))
                prog6 = lbltemp.Text
                prog6l = prog6.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""

                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsRate.Prog7"))
                prog7 = lbltemp.Text
                prog7l = prog7.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""

                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsRate.Prog8"))
                prog8 = lbltemp.Text
                prog8l = prog8.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""

                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                             "SettingsRate.Prog9"))
                prog9 = lbltemp.Text
                prog9l = prog9.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""

                lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                            "SettingsRate.Prog10"))
                prog10 = lbltemp.Text
                prog10l = prog10.ToLower
                lbltemp.DataBindings.Clear()
                lbltemp.Text = ""

            Catch exce1 As Exception
            End Try

            lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.SalesAccounting"))
            intsalesaccounting = Val(lbltemp.Text)

            lbltemp.DataBindings.Clear()
            lbltemp.Text = ""

            lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                        "SettingsRate.ShopName"))
            ' shopname now takes the ShopName column, replacing the text set at the start of Load.
            shopname = lbltemp.Text

            lbltemp.DataBindings.Clear()
            lbltemp.Text = ""

            ratecommand.Dispose()
            Timertime.Start()

            mnuLogin.Enabled = False

            If promoindex = 0 Or promoindex = 1000000 Then
                mnuCreateCust.Enabled = False
                mnuCustInfo.Enabled = False
            End If

            ' All three rates at 0 open the rate settings dialog, before the IP settings dialog
            ' below. setupnetworkflag is set to 1 first, but only when networkcontrol is empty.
            If ratelow = 0 And ratehigh = 0 And ratesingle = 0 Then
                lblloading.Visible = False
                ProgressBar1.Visible = False
                If networkcontrol = String.Empty Then
                    setupnetworkflag = 1
                End If
                setuprateflag = 1
                Dim frmsettingsrate As New FormSettingsRate()
                frmsettingsrate.ShowDialog()
                frmsettingsrate.Focus()

            End If

            ' An empty networkcontrol, from an empty or '0' IPAddress, opens the IP settings
            ' dialog with Timer1 stopped. nc, the client addresses and the rates already read are
            ' not read again after this dialog closes, so they keep the values found above.
            If networkcontrol = String.Empty Then
                lblloading.Visible = False
                ProgressBar1.Visible = False
                Timer1.Stop()

                Dim frmshowipgetter2 As New formSettingsIP()
                frmshowipgetter2.ShowDialog()
                frmshowipgetter2.Focus()

            End If

            Dim datadaptermaxentrynumber As OleDb.OleDbDataAdapter

            datadaptermaxentrynumber = New OleDb.OleDbDataAdapter
            ' mycons is opened here for the two Sales maxima and closed right after them. Val
            ' turns the bound MaxEntryNumber text into intEntryNumber, giving 0 when the text is
            ' empty.
            mycons.Open()
            Dim datasetmaxentrynumber As DataSet = New DataSet
            Dim commandmaxentrynumber As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
            "Select MAX(EntryNumber) as MaxEntryNumber from Sales", mycons)
            datadaptermaxentrynumber.SelectCommand = commandmaxentrynumber
            datasetmaxentrynumber.Clear()
            datadaptermaxentrynumber.Fill(datasetmaxentrynumber, "Sales")
            lblEntryNumberTemp.DataBindings.Clear()
            lblEntryNumberTemp.DataBindings.Add(New Binding("Text", datasetmaxentrynumber, _
                        "Sales.MaxEntryNumber"))
            intEntryNumber = Val(lblEntryNumberTemp.Text)
            commandmaxentrynumber.Dispose()
            datasetmaxentrynumber.Dispose()

            'get data for inttnummax
            Dim datasetmaxtnum As DataSet = New DataSet
            ' Val inside the query turns the text TNUM into a number before MAX, so '9' and '10'
            ' compare as 9 and 10; compared as text, '9' would be the larger.
            Dim commandmaxtnum As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                        "SELECT Max(Val([TNUM])) AS MaxTnumSales FROM Sales", mycons)
            datadaptermaxentrynumber.SelectCommand = commandmaxtnum
            datasetmaxtnum.Clear()
            datadaptermaxentrynumber.Fill(datasetmaxtnum, "Sales")
            lbltemp.DataBindings.Add(New Binding("Text", datasetmaxtnum, _
                        "Sales.MaxTnumSales"))
            inttnummax = Val(lbltemp.Text)
            lbltemp.DataBindings.Clear()
            lbltemp.Text = ""
            commandmaxtnum.Dispose()
            datasetmaxtnum.Dispose()
            datadaptermaxentrynumber.Dispose()
            mycons.Close()

            commandmaxtnum = New OleDb.OleDbCommand( _
            "SELECT Max(Val([TNUM])) AS MaxTnumTimer FROM Timer", mycon)
            ipdataadapter.SelectCommand = commandmaxtnum
            ipdataset.Clear()
            ipdataadapter.Fill(ipdataset, "Timer")
            lbltemp.DataBindings.Add(New Binding("Text", ipdataset, _
                        "Timer.MaxTnumTimer"))
            ' inttnummax ends as the larger of the Sales and Timer maxima: Sales 120 and Timer 125
            ' give 125, while Sales 130 and Timer 125 keep 130.
            If inttnummax < Val(lbltemp.Text) Then
                inttnummax = Val(lbltemp.Text)
            End If
            lbltemp.DataBindings.Clear()
            lbltemp.Text = ""
            commandmaxtnum.Dispose()

            'Check registry key and SystemTime in SysTimeRecord
            'Get value of registry key
            Dim reg1 As Microsoft.Win32.RegistryKey

            Try
                reg1 = Reg.CreateSubKey("Software\Microsoft\Windows")
                ' Count and Maximum are compared with inttnummax and intEntryNumber just read from
                ' the database. A difference writes one "database altered or system restored" row.
                ' Because of the ElseIf, only one row is written even when both differ. A failed
                ' registry read, or a key the user may not open, is ignored.
                tnummaxonrecord = reg1.GetValue("Count")
            Catch exreg As Exception
            End Try

            Try
                salesmaxonrecord = reg1.GetValue("Maximum")
            Catch exreg2 As Exception
            End Try


            If tnummaxonrecord <> inttnummax Then
                Dim myconregtime As New OleDb.OleDbConnection(myconnectionstringtime)

                'add registry error to database and minute log
                myconregtime.Open()

                intEmpLogEntryNumber = intEmpLogEntryNumber + 1
                'add emplogin for changed time detected

                Dim myemploginaddcommanderror As OleDb.OleDbCommand = _
                     New OleDb.OleDbCommand("INSERT INTO Emplogin " _
                     & "(EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber)" _
                     & "VALUES (?,'" _
                     & DateAndTime.Now & "','" _
                     & DateAndTime.Now.ToShortTimeString & "','" _
                     & DateAndTime.Now & "','" _
                     & DateAndTime.Now.ToShortTimeString & "','" _
                     & (intEmpLogEntryNumber) & "')", myconregtime)
                myemploginaddcommanderror.Parameters.AddWithValue("@EmpName", employname _
                     & " - database altered or system restored")
                myemploginaddcommanderror.ExecuteNonQuery()
                myemploginaddcommanderror.Dispose()
                myconregtime.Close()
                myconsysrecord.Close()

            ElseIf salesmaxonrecord <> intEntryNumber Then

                Dim myconregtime As New OleDb.OleDbConnection(myconnectionstringtime)

                'add registry error to database and minute log
                myconregtime.Open()

                intEmpLogEntryNumber = intEmpLogEntryNumber + 1
                'add emplogin for changed time detected

                Dim myemploginaddcommanderror As OleDb.OleDbCommand = _
                     New OleDb.OleDbCommand("INSERT INTO Emplogin " _
                     & "(EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber)" _
                     & "VALUES (?,'" _
                     & DateAndTime.Now & "','" _
                     & DateAndTime.Now.ToShortTimeString & "','" _
                     & DateAndTime.Now & "','" _
                     & DateAndTime.Now.ToShortTimeString & "','" _
                     & (intEmpLogEntryNumber) & "')", myconregtime)
                myemploginaddcommanderror.Parameters.AddWithValue("@EmpName", employname _
                     & " - database altered or system restored")
                myemploginaddcommanderror.ExecuteNonQuery()
                myemploginaddcommanderror.Dispose()
                myconregtime.Close()
                myconsysrecord.Close()

            End If

            Try
                reg1.Close()
            Catch ex44 As Exception
            End Try

            Dim timerselectcommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
            "Select * from Timer", mycon)
            ipdataadapter.SelectCommand = timerselectcommand
            ipdataset.Clear()
            ipdataadapter.Fill(ipdataset, "Timer")

            ' With no Timer rows every child from 1 to nc is created empty, the timers are started
            ' and Load returns here, so the restore loop below runs only when Timer has rows. In
            ' this branch frm(101) is created only if nc reaches 101.
            If Me.BindingContext(ipdataset, "Timer").Count = 0 Then


                'create object array with elements
                For i = 1 To nc
                    frm(i) = New Form1
                    frm(i).MdiParent = Me
                    frm(i).Text = "Computer " & i

                    If Not i = 101 Then
                        frm(i).sendeeIp = clientip(i)
                        frm(i).sendeePort = clientPort(i)
                    End If

                    For Each ctrl In Controls
                        If ctrl.Name = "Button" & i Then
                            Me.MyButton(i) = CType(ctrl, Button)
                            Me.MyButton(i).Tag = "open"
                            Exit For
                        End If
                    Next
                    ' Each child is shown once at a far-off position and hidden at once, which
                    ' creates its window and runs its Load without it coming into view.
                    frm(i).Location = New Point(0, 3500)
                    frm(i).Show()
                    frm(i).Hide()
                    ' Here the bar takes i itself; the restore loop below sets it to the
                    ' percentage c * 100 / nc instead.
                    ProgressBar1.Value = i

                Next

                timerselectcommand.Dispose()

                TimerProgressBar1.Start()
                ipdataadapter.Dispose()
                ipdataset.Dispose()
                mycon.Close()

                ' dtprevious is set from the clock just before Timeraddseconds and
                ' Timerchecktimechange start; otherwise the first check would compare Now with an
                ' old value and log a jump of more than a minute that never happened.
                dtprevious = System.DateTime.Now
                Timeraddseconds.Start()
                Timerchecktimechange.Start()
                If networkcontrol = "on" Then
                    Timercheckconnection.Start()
                End If
                Timermaxtnum.Start()

                Return
            End If
            ' Timer rows missing TNUM or TextTNUM are deleted before the restore, so each row
            ' bound below has both.
            Dim deletenullcommand As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                                                                  "DELETE from Timer where (TNUM is null or TextTNUM is null)", mycon)

            deletenullcommand.ExecuteNonQuery()
            deletenullcommand.Dispose()

            timerselectcommand.Dispose()

            ' Indexes 1 to nc are filled in the loop; index 101 gets its own query after it.
            Dim zdataset(101) As DataSet

            For c As Integer = 1 To nc
                Dim computernamez As String
                computernamez = "Computer " & c
                zdataset(c) = New DataSet
                Dim commandz As OleDb.OleDbCommand = New OleDb.OleDbCommand("Select * from Timer where (ComputerName='" _
                    & computernamez & "')", mycon)
                ipdataadapter.SelectCommand = commandz

                ipdataadapter.Fill(zdataset(c), "Timer")

                If Me.BindingContext(zdataset(c), "Timer").Count > 0 Then

                    ' The index is read back from the end of the name, trying three, then two,
                    ' then one characters: for 'Computer 7' the last three, 'r 7', are not numeric
                    ' but ' 7' is, since IsNumeric accepts the leading space, giving 7; 'Computer
                    ' 12' gives ' 12' and 'Computer 100' gives '100'. i therefore equals c
                    ' whenever c is below 1000.
                    If IsNumeric(computernamez.Substring(computernamez.Length - 3, 3)) = True Then
                        i = Int(computernamez.Substring(computernamez.Length - 3, 3))
                    ElseIf IsNumeric(computernamez.Substring(computernamez.Length - 2, 2)) = True Then
                        i = Int(computernamez.Substring(computernamez.Length - 2, 2))
                    Else

                        i = Int(computernamez.Substring(computernamez.Length - 1, 1))
                    End If

                    ' inflag(i) set to 'in' is what checktimechange looks for: with any such
                    ' entry, a later clock jump is put back.
                    inflag(i) = "in"
                    frm(i) = New Form1
                    frm(i).MdiParent = Me
                    frm(i).Text = "Computer " & i


                    frm(i).lbltransaction.DataBindings.Add(New Binding("Text", zdataset(c), _
                            "Timer.Tnum"))

                    frm(i).lblcompnametemp.DataBindings.Add(New Binding("Text", zdataset(c), _
                                    "Timer.ComputerName"))

                    frm(i).lblcompname.Text = frm(i).lblcompnametemp.Text

                    If Not i = 101 Then
                        frm(i).sendeeIp = clientip(i)
                        frm(i).sendeePort = clientPort(i)
                    End If

                    lbltemp.DataBindings.Add(New Binding("Text", zdataset(c), _
                        "Timer.BrownoutTime"))

                    brownouttime = Val(lbltemp.Text)
                    lbltemp.DataBindings.Clear()
                    lbltemp.Text = String.Empty

                    'add staff to calculate brownouttime

                    If intbrownoutflag = 1 Then
                        dateafterbrownout = Now
                        ' brownouttimenow is the seconds from dateofbrownout, the last stored
                        ' time, to now; it is added to the row's BrownoutTime, where Val gave 0
                        ' for an empty value, and written back. Example: stored 300 and a gap from
                        ' 10:00:00 to 10:20:00 add 1200, storing 1500.
                        brownouttimenow = dateafterbrownout.Subtract(dateofbrownout).TotalSeconds
                        brownouttime = brownouttime + brownouttimenow

                        Dim computername2 As String = "Computer " & i
                        Dim myconde3 As OleDb.OleDbConnection = _
                     New OleDb.OleDbConnection(myconnectionstringtime)
                        myconde3.Open()

                        ' The update matches the row by ComputerName on a connection of its own,
                        ' with brownouttime put into the SQL as quoted text; zdataset(c) keeps the
                        ' value read before the update.
                        Dim timerupdatecommand3 As OleDb.OleDbCommand = New OleDb.OleDbCommand( _
                        "Update Timer Set Brownouttime= '" & brownouttime _
                        & "' where ComputerName = '" & computername2 & "'", myconde3)

                        timerupdatecommand3.ExecuteNonQuery()
                        timerupdatecommand3.Dispose()

                        myconde3.Close()

                    End If

                    frm(i).lblrbn.DataBindings.Add(New Binding("Tag", zdataset(c), _
                            "Timer.RadioState"))

                    frm(i).lblbtnintemp.DataBindings.Add(New Binding("Text", zdataset(c), _
                            "Timer.BtnInState"))

                    frm(i).lbltimecounts20.DataBindings.Add(New Binding("Text", zdataset(c), _
                            "Timer.TimeCounts20"))
                    frm(i).lbltimecounts25.DataBindings.Add(New Binding("Text", zdataset(c), _
                            "Timer.TimeCounts25"))

                    frm(i).lblpauserestores.DataBindings.Add(New Binding("Text", zdataset(c), _
                            "Timer.DatePaused"))

                    frm(i).txtnotifyminutes20.DataBindings.Add(New Binding("Text", zdataset(c), _
                             "Timer.notifyminutes20"))

                    frm(i).txtnotifyminutes25.DataBindings.Add(New Binding("Text", zdataset(c), _
                             "Timer.notifyminutes25"))

                    frm(i).lblmiscsalesamounttemp.DataBindings.Add(New Binding("Text", zdataset(c), _
                             "Timer.OtherItemsTemp"))

                    frm(i).lblin1.DataBindings.Add(New Binding("Text", zdataset(c), _
                            "Timer.datein"))

                    frm(i).ComboBox1.DataBindings.Add(New Binding("Text", zdataset(c), _
                            "Timer.customername"))

                    frm(i).lbltransaction.DataBindings.Add(New Binding("Tag", zdataset(c), _
                            "Timer.TransferTag"))

                    frm(i).lbltransactiontype.DataBindings.Add(New Binding("Text", zdataset(c), _
                            "Timer.TransactionType"))

                    frm(i).lblemplogin.DataBindings.Add(New Binding("Text", zdataset(c), _
                            "Timer.EmpName"))


                    For Each ctrl In Controls
                        If ctrl.Name = "Button" & i Then
                            Me.MyButton(i) = CType(ctrl, Button)
                            Me.MyButton(i).Tag = "open"
                            Exit For
                        End If
                    Next

                    ' The bindings are live while Show creates the child, so the Timer row's
                    ' values are in its controls when Show returns. Clearing them afterwards
                    ' leaves those values in place and detaches the child from zdataset(c), which
                    ' is disposed at the end of this iteration.
                    frm(i).Location = New Point(0, 3500)
                    frm(i).Show()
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
                    frm(i).Hide()

                Else

                    If IsNumeric(computernamez.Substring(computernamez.Length - 3, 3)) = True Then
                        i = Int(computernamez.Substring(computernamez.Length - 3, 3))
                    ElseIf IsNumeric(computernamez.Substring(computernamez.Length - 2, 2)) = True Then
                        i = Int(computernamez.Substring(computernamez.Length - 2, 2))
                    Else

                        i = Int(computernamez.Substring(computernamez.Length - 1, 1))
                    End If

                    frm(i) = New Form1
                    frm(i).MdiParent = Me
                    frm(i).Text = "Computer " & i
                    If Not i = 101 Then
                        frm(i).sendeeIp = clientip(i)
                        frm(i).sendeePort = clientPort(i)
                    End If

                    For Each ctrl In Controls
                        If ctrl.Name = "Button" & i Then
                            Me.MyButton(i) = CType(ctrl, Button)
                            Me.MyButton(i).Tag = "open"
                            Exit For
                        End If
                    Next

                    frm(i).Location = New Point(0, 3500)
                    frm(i).Show()
                    frm(i).Hide()

                End If
                zdataset(c).Dispose()
                commandz.Dispose()

                ' Example: c = 2 of nc = 3 gives 66.67, which CInt rounds to 67; the last index
                ' gives 100.
                ProgressBar1.Value = CInt(c * 100 / nc)

            Next

            ' Computer 101 is handled after the loop with its own query by fixed name, independent
            ' of nc.
            zdataset(101) = New DataSet

            Dim commandzz As OleDb.OleDbCommand = New OleDb.OleDbCommand("Select * from Timer where (ComputerName='Computer 101')", mycon)

            ipdataadapter.SelectCommand = commandzz

            ipdataadapter.Fill(zdataset(101), "Timer")


            If Me.BindingContext(zdataset(101), "Timer").Count > 0 Then


                inflag(101) = "in"
                frm(101) = New Form1
                frm(101).MdiParent = Me
                frm(101).Text = "Computer 101"


                frm(101).lbltransaction.DataBindings.Add(New Binding("Text", zdataset(101), _
                            "Timer.Tnum"))

                frm(101).lblcompnametemp.DataBindings.Add(New Binding("Text", zdataset(101), _
                                "Timer.ComputerName"))

                frm(101).lblcompname.Text = frm(101).lblcompnametemp.Text

                frm(101).lblrbn.DataBindings.Add(New Binding("Tag", zdataset(101), _
                            "Timer.RadioState"))

                frm(101).lbltimecounts20.DataBindings.Add(New Binding("Text", zdataset(101), _
                        "Timer.TimeCounts20"))
                frm(101).lbltimecounts25.DataBindings.Add(New Binding("Text", zdataset(101), _
                        "Timer.TimeCounts25"))

                frm(101).lblpauserestores.DataBindings.Add(New Binding("Text", zdataset(101), _
                         "Timer.DatePaused"))

                frm(101).lblbtnintemp.DataBindings.Add(New Binding("Text", zdataset(101), _
                         "Timer.BtnInState"))


                frm(101).txtnotifyminutes20.DataBindings.Add(New Binding("Text", zdataset(101), _
                         "Timer.notifyminutes20"))

                frm(101).txtnotifyminutes25.DataBindings.Add(New Binding("Text", zdataset(101), _
                         "Timer.notifyminutes25"))

                frm(101).lblmiscsalesamounttemp.DataBindings.Add(New Binding("Text", zdataset(101), _
                         "Timer.OtherItemsTemp"))

                frm(101).lblin1.DataBindings.Add(New Binding("Text", zdataset(101), _
                        "Timer.datein"))

                frm(101).ComboBox1.DataBindings.Add(New Binding("Text", zdataset(101), _
                        "Timer.customername"))

                frm(101).lbltransaction.DataBindings.Add(New Binding("Tag", zdataset(101), _
                        "Timer.TransferTag"))


                For Each ctrl In Controls
                    If ctrl.Name = "Button101" Then
                        Me.MyButton(101) = CType(ctrl, Button)
                        Me.MyButton(101).Tag = "open"
                        Exit For
                    End If
                Next

                frm(101).Location = New Point(0, 3500)
                frm(101).Show()

                frm(101).lbltransaction.DataBindings.Clear()
                frm(101).lblcompnametemp.DataBindings.Clear()
                frm(101).lblrbn.DataBindings.Clear()
                frm(101).lbltimecounts20.DataBindings.Clear()
                frm(101).lbltimecounts25.DataBindings.Clear()
                frm(101).lblpauserestores.DataBindings.Clear()
                frm(101).lblbtnintemp.DataBindings.Clear()
                frm(101).txtnotifyminutes20.DataBindings.Clear()
                frm(101).txtnotifyminutes25.DataBindings.Clear()
                frm(101).lblmiscsalesamounttemp.DataBindings.Clear()
                frm(101).lblin1.DataBindings.Clear()
                frm(101).ComboBox1.DataBindings.Clear()
                frm(101).lbltransaction.DataBindings.Clear()
                frm(101).lblemplogin.DataBindings.Clear()

                frm(101).Hide()
                ' After hiding, only this child has its Location put back to 0,0 and its
                ' StartPosition set to CenterScreen; the other children keep the far-off position.
                frm(101).Location = New Point(0, 0)
                frm(101).StartPosition = FormStartPosition.CenterScreen

            Else


                frm(101) = New Form1
                frm(101).MdiParent = Me
                frm(101).Text = "Computer 101"

                For Each ctrl In Controls
                    If ctrl.Name = "Button101" Then
                        Me.MyButton(101) = CType(ctrl, Button)
                        Me.MyButton(101).Tag = ""
                        Exit For
                    End If
                Next

                frm(101).Location = New Point(0, 3500)
                frm(101).Show()
                frm(101).Hide()
            End If

            zdataset(101).Dispose()
            commandzz.Dispose()

            ProgressBar1.Value = 0
            TimerProgressBar1.Start()

            ipdataset.Dispose()
            ipdataadapter.Dispose()

            mycon.Close()

            dtprevious = System.DateTime.Now
            Timeraddseconds.Start()
            Timerchecktimechange.Start()
            If networkcontrol = "on" Then
                Timercheckconnection.Start()
            End If
            Timermaxtnum.Start()
        Catch ex As Exception
            ' mycon and mycons are closed whatever state loading left them in; Close on an already
            ' closed connection does nothing.
            Try
                mycon.Close()
                mycons.Close()
            Catch ex27 As Exception
            End Try

            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "ZenraVex")

            ' Unlike the database checks above, where Yes goes on loading after the repair dialog,
            ' here both answers end the process.
            If MsgBox("Repair/Restore database?", _
                 MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.Yes Then
                Dim frmrepairrestore As New FormRepairRestore()
                frmrepairrestore.ShowDialog()
                ' Loading stopped part way, the window may be disabled: the databases are read
                ' anew on the next start.
                MsgBox("Please restart this program.", MsgBoxStyle.Information, Me.Text)
                Me.Close()
                End
            Else
                MsgBox("Please reinstall program if error persists.", _
                       MsgBoxStyle.Exclamation, "ZenraVex")
                Me.Close()
                End
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Asks for the screen mode through the Declares in MainForm.vb. The current mode is read
    ''' first, so the fields not named in dmFields keep their values. A refused or failed change
    ''' is ignored and the program goes on in the current mode.
    ''' </summary>
    Public Sub ChangeRes(ByVal width As Integer, ByVal height As Integer, ByVal bitsPerPel As Integer)
        Try
            Dim dm As New DEVMODE
            ' The name strings are filled with null characters to the lengths CCDEVICENAME and
            ' CCFORMNAME before the structure is passed to Windows.
            dm.dmDeviceName = New String(Chr(0), CCDEVICENAME)
            dm.dmFormName = New String(Chr(0), CCFORMNAME)
            ' dmSize is set to the marshalled size of DEVMODE before the call, as
            ' EnumDisplaySettings uses it to know how much of the structure it may fill.
            dm.dmSize = Runtime.InteropServices.Marshal.SizeOf(GetType(DEVMODE))
            ' A null device name means the current display, and mode -1 asks for the current
            ' settings rather than one of the listed modes; if the call fails, no change is
            ' attempted.
            If EnumDisplaySettings(0, -1, dm) Then
                dm.dmPelsWidth = width
                dm.dmPelsHeight = height
                dm.dmBitsPerPel = bitsPerPel
                dm.dmFields = DM_BITSPERPEL Or DM_PELSWIDTH Or DM_PELSHEIGHT
                ' Flag 0 applies the mode for the running session without saving it as the
                ' display's stored setting.
                ChangeDisplaySettings(dm, 0)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the local clock to d. Returns False, after telling the user, when the clock was not
    ''' changed.
    ''' </summary>
    Public Function SetDeviceTime(ByVal d As Date) As Boolean
        Dim st As New SYSTEMTIME
        ' Each part of d goes into its SYSTEMTIME field as it stands, so d is applied as local
        ' wall-clock time whatever its Kind.
        st.wYear = d.Year
        st.wMonth = d.Month
        st.wDayOfWeek = d.DayOfWeek
        st.wDay = d.Day
        st.wHour = d.Hour
        st.wMinute = d.Minute
        st.wSecond = d.Second
        st.wMilliseconds = d.Millisecond
        ' SetLocalTime returns 0 on failure, for example when the process may not change the
        ' system time.
        If SetLocalTime(st) = 0 Then
            MsgBox("The system time could not be set to " & d & ".", MsgBoxStyle.Exclamation, Me.Text)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Raised by Windows when the clock is changed; runs the same check as Timerchecktimechange.
    ''' </summary>
    Public Sub TimeChanged(ByVal sender As Object, ByVal e As EventArgs)
        checktimechange()
    End Sub

    ''' <summary>
    ''' dtprevious follows the clock one second a Timeraddseconds tick. When Now is more than a
    ''' minute away from it, the change is logged in EmpLogin as the start-up check logs one.
    ''' While a station has a running session the clock is set back to dtprevious; otherwise, or
    ''' when that is refused, the new time is accepted. dtprevious takes the new time before any
    ''' message shows, so the ticks during the message do not log the change again. Within the
    ''' minute dtprevious takes Now as well: the ticks come late (about a second a minute here),
    ''' and that lag must not add up to a change that never happened.
    ''' </summary>
    Private Sub checktimechange()
        Dim dtold As Date = dtprevious
        dtprevious = Now
        ' Example: dtprevious 10:00:00 and Now 10:00:45 give 45 seconds and the method ends after
        ' the catch-up; Now 10:05:00 gives 300 seconds, as does 09:55:00 through Math.Abs, and
        ' both are logged.
        If Math.Abs(dtprevious.Subtract(dtold).TotalSeconds) <= 60 Then Exit Sub
        intEmpLogEntryNumber = intEmpLogEntryNumber + 1
        Dim myconlog As New OleDb.OleDbConnection(myconnectionstringtime)
        myconlog.Open()
        ' All six values go in as ? parameters in the order of the column list, since OleDb
        ' matches them by position, not by name; the dates are passed as text from CStr.
        Dim myemploginaddcommand As New OleDb.OleDbCommand("INSERT INTO EmpLogin " _
                 & "(EmpName,DateIn,TimeIn,Dateout,Timeout,EntryNumber) VALUES (?,?,?,?,?,?)", myconlog)
        myemploginaddcommand.Parameters.AddWithValue("@EmpName", employname & " - time changed | oldtime = " _
                 & dtold.ToShortDateString & " " & dtold.ToShortTimeString)
        myemploginaddcommand.Parameters.AddWithValue("@DateIn", CStr(dtprevious))
        myemploginaddcommand.Parameters.AddWithValue("@TimeIn", dtprevious.ToShortTimeString)
        myemploginaddcommand.Parameters.AddWithValue("@Dateout", CStr(dtprevious))
        myemploginaddcommand.Parameters.AddWithValue("@Timeout", dtprevious.ToShortTimeString)
        myemploginaddcommand.Parameters.AddWithValue("@EntryNumber", intEmpLogEntryNumber)
        myemploginaddcommand.ExecuteNonQuery()
        myemploginaddcommand.Dispose()
        myconlog.Close()
        ' A single 'in' entry anywhere in inflag, as the restore loop in Load sets for each
        ' station with a Timer row, is enough for the clock to be put back to dtold.
        If Array.IndexOf(inflag, "in") >= 0 Then
            If SetDeviceTime(dtold) Then dtprevious = dtold
        End If
    End Sub

    ''' <summary>
    ''' Started when loading ends: the main window is usable and the splash closes itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Enabled = True
        splashcloseflag = 1
        Timer1.Stop()
    End Sub

    Private Sub Timeraddseconds_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeraddseconds.Tick
        dtprevious = dtprevious.AddSeconds(1)
    End Sub

    Private Sub Timerchecktimechange_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerchecktimechange.Tick
        checktimechange()
    End Sub

    ''' <summary>
    ''' Keeps SysTimeRecord 'systime' at the last moment the program ran, which the next start
    ''' compares with the clock.
    ''' </summary>
    Private Sub TimerChangeTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerChangeTime.Tick
        Dim myconsysrecord As New OleDb.OleDbConnection(myconnectionstringtime)
        myconsysrecord.Open()
        Dim timersysrecordcommand As New OleDb.OleDbCommand("Update SysTimeRecord Set SystemTime = ? where Name = 'systime'", myconsysrecord)
        ' Now is stored as text through CStr, in the current culture's format; Load reads it back
        ' with CDate, which expects the same format.
        timersysrecordcommand.Parameters.AddWithValue("@SystemTime", CStr(Now))
        timersysrecordcommand.ExecuteNonQuery()
        timersysrecordcommand.Dispose()
        myconsysrecord.Close()
    End Sub

    ''' <summary>
    ''' Keeps the registry values that the next start compares with the Sales and Timer maxima.
    ''' </summary>
    Private Sub Timermaxtnum_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timermaxtnum.Tick
        ' Without write access to the key the values are not kept, as at the start.
        Try
            Dim reg1 As Microsoft.Win32.RegistryKey = Reg.CreateSubKey("Software\Microsoft\Windows")
            ' Count and Maximum are the names Load reads into tnummaxonrecord and
            ' salesmaxonrecord, so whatever inttnummax and intEntryNumber hold at the last tick is
            ' what the next start compares with the databases.
            reg1.SetValue("Count", inttnummax)
            reg1.SetValue("Maximum", intEntryNumber)
            reg1.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the current login row as mnuLogOut does, records the time for the next start and
    ''' ends the process, since the station listener threads do not end by themselves.
    ''' </summary>
    Private Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' With logoutflag 0 the login row written by Load is still open. The update fills DateOut
        ' and TimeOut of every row whose DateIn and TimeIn text match CStr(timelogin) and
        ' strtimelogin, the same strings as the insert while the culture is unchanged; the ?
        ' markers are filled by position in the order added.
        If logoutflag = 0 Then
            Dim myConnection As New OleDb.OleDbConnection(myconnectionstringtime)
            myConnection.Open()
            Dim myCommand As New OleDb.OleDbCommand("Update Emplogin Set DateOut = ?,TimeOut = ? where (DateIn = ? and TimeIn = ?)", myConnection)
            myCommand.Parameters.AddWithValue("@DateOut", CStr(Now))
            myCommand.Parameters.AddWithValue("@TimeOut", Now.ToShortTimeString)
            myCommand.Parameters.AddWithValue("@DateIn", CStr(timelogin))
            myCommand.Parameters.AddWithValue("@TimeIn", strtimelogin)
            myCommand.ExecuteNonQuery()
            myCommand.Dispose()
            myConnection.Close()
        End If
        ' Calling the tick handler directly writes the closing time to 'systime', so the next
        ' start measures its gap from this moment.
        TimerChangeTime_Tick(sender, e)
        ' The static TimeChanged event would otherwise keep a reference to this form; End then
        ' stops the process without running any further code.
        RemoveHandler Microsoft.Win32.SystemEvents.TimeChanged, AddressOf TimeChanged
        End
    End Sub

End Class
