Imports System.Data.OleDb
Imports System.ComponentModel

Public Class FormEmp
    ''' <summary>
    ''' Connection string used by every handler in this form. It opens the Jet 4.0 OLE DB file
    ''' interopt.dll in the application's base directory, with the database password taken from dbp.
    ''' Each handler opens and closes its own connection with it rather than keeping one open.
    ''' </summary>
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;" & "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp

    ''' <summary>
    ''' Changes the password of the account chosen in ComboBox1. Guard clauses run first, and each
    ''' one exits with a message. Only when all of them pass is the database touched. A non-Admin
    ''' target must prove its old password, while the Admin target is updated by name alone, which
    ''' is why ComboBox1_SelectedValueChanged disables the old-password box for Admin. Once the
    ''' database step finishes, FormEmp_Load runs to clear the fields and reload both lists,
    ''' whatever the outcome.
    ''' </summary>
    Private Sub Btnsubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsubmit.Click
        ' A session logged in as Admin may not change the Owner password, so the user is told to
        ' log in as Owner instead.
        If employname = "Admin" And ComboBox1.Text = "Owner" Then
            MsgBox("Please log in using 'Owner' account.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        ' "All" is treated as a reserved account name here, in btnadd_Click and in
        ' btndelete_Click.
        If ComboBox1.Text = "All" Then
            MsgBox("Account 'All' cannot be changed.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        ' Comparing a String to Nothing in VB treats Nothing as the empty string, so this test and
        ' the similar ones below catch an empty box. The old password is only required when the
        ' target is not Admin.
        If ComboBox1.Text <> "Admin" Then
            If txtoldpassword.Text = Nothing Then
                MsgBox("Old Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
                Exit Sub
            End If
        End If

        If txtnewpassword.Text = Nothing Then
            MsgBox("New Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        If txtpasswordconfirm.Text = Nothing Then
            MsgBox("Confirm Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        ' Example: "abc1" against "abc2" stops here, before any connection is opened.
        If txtnewpassword.Text <> txtpasswordconfirm.Text Then
            MsgBox("New Password and Confirm Passwords not the same.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        Dim Conntime As New OleDbConnection(myconnectionstringtime)
        Dim datime As New OleDbDataAdapter
        Dim dstime As New DataSet

        Conntime.Open()


        ' Lookup step. For a normal account a row comes back only if both name and old password
        ' match, while for Admin the name alone is enough. Parameters are positional ("?"), so the
        ' AddWithValue calls must follow the order of the placeholders in the SQL.
        If ComboBox1.Text <> "Admin" Then
            Dim Command As New OleDbCommand("Select * from Emppassname where (EmpName = ?) AND (EmployeePassword = ?)", Conntime)
            Command.Parameters.AddWithValue("?", ComboBox1.Text)
            Command.Parameters.AddWithValue("?", txtoldpassword.Text)
            datime.SelectCommand = Command
            dstime.Clear()
            datime.Fill(dstime, "Emppassname")
            Command.Dispose()
        ElseIf ComboBox1.Text = "Admin" Then
            Dim Command As New OleDbCommand("Select * from Emppassname where (EmpName = ?)", Conntime)
            Command.Parameters.AddWithValue("?", ComboBox1.Text)
            datime.SelectCommand = Command
            dstime.Clear()
            datime.Fill(dstime, "Emppassname")
            Command.Dispose()
        End If


        ' BindingContext over the filled table gives its row count, so zero means no name/password
        ' match. The Or lets Admin through even when no Admin row was found, so for Admin the
        ' accepted message appears whether or not a row existed.
        If Me.BindingContext(dstime, "Emppassname").Count <> 0 Or ComboBox1.Text = "Admin" Then
            If ComboBox1.Text <> "Admin" Then
                ' The WHERE repeats the old-password condition, so the update only touches the row
                ' whose password still equals what the user typed. Parameter order is new
                ' password, name, old password.
                Dim Commands As New OleDbCommand("Update Emppassname SET EmployeePassword = ? where (EmpName = ?) AND (EmployeePassword = ?) ", Conntime)
                Commands.Parameters.AddWithValue("?", txtnewpassword.Text)
                Commands.Parameters.AddWithValue("?", ComboBox1.Text)
                Commands.Parameters.AddWithValue("?", txtoldpassword.Text)
                Commands.ExecuteNonQuery()
                Commands.Dispose()
            ElseIf ComboBox1.Text = "Admin" Then
                Dim Commands As New OleDbCommand("Update Emppassname SET EmployeePassword = ? where (EmpName = ?)", Conntime)
                Commands.Parameters.AddWithValue("?", txtnewpassword.Text)
                Commands.Parameters.AddWithValue("?", ComboBox1.Text)
                Commands.ExecuteNonQuery()
                Commands.Dispose()
            End If
            MsgBox("New Password Accepted.", MsgBoxStyle.Information, "ZenraVex")

        Else
            MsgBox("Old Password does not match Employee Name.", MsgBoxStyle.Information, "ZenraVex")
        End If

        dstime.Dispose()
        datime.Dispose()
        Conntime.Close()
        ' Called directly to reuse its reset logic: it empties the password boxes and rebinds both
        ' combo boxes, leaving ComboBox1 with no name shown.
        FormEmp_Load(sender, e)
    End Sub


    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when the form loads and again after each add, delete or password change. For an Owner
    ''' login it first reads the AdminPriv row named 'DoNotChange' and ticks the privilege check
    ''' boxes. Then, for any login, it clears the entry boxes and fills both account lists from
    ''' Emppassname, sorted by name.
    ''' </summary>
    Private Sub FormEmp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If employname = "Owner" Then
            Dim Conn As New OleDbConnection(myconnectionstringtime)
            Dim daPriv As New OleDbDataAdapter
            Dim dsPriv As New DataSet
            Conn.Open()
            Dim commandPriv As New OleDbCommand("Select * from AdminPriv where Name='DoNotChange'", Conn)
            daPriv.SelectCommand = commandPriv
            dsPriv.Clear()
            daPriv.Fill(dsPriv, "AdminPriv")

            ' Each privilege column is read by briefly binding it to the check box's Tag. Adding
            ' the Binding pushes the current row's value into Tag, the value is tested, and the
            ' binding is cleared before the next column so the Tag no longer follows the data set.
            ' A value of 1 ticks the box; any other value leaves the box as it was.
            chkrates.DataBindings.Add(New Binding("Tag", dsPriv, "AdminPriv.chkrates"))

            If chkrates.Tag = 1 Then
                chkrates.Checked = True
            End If

            chkrates.DataBindings.Clear()
            chkitems.DataBindings.Add(New Binding("Tag", dsPriv, "AdminPriv.chkitems"))

            If chkitems.Tag = 1 Then
                chkitems.Checked = True
            End If

            chkitems.DataBindings.Clear()
            chkeditdatabase.DataBindings.Add(New Binding("Tag", dsPriv, "AdminPriv.chkeditdatabase"))

            If chkeditdatabase.Tag = 1 Then
                chkeditdatabase.Checked = True
            End If

            chkeditdatabase.DataBindings.Clear()
            chkemployees.DataBindings.Add(New Binding("Tag", dsPriv, "AdminPriv.chkemployees"))

            If chkemployees.Tag = 1 Then
                chkemployees.Checked = True
            End If

            chkemployees.DataBindings.Clear()
            chkrestoredatabase.DataBindings.Add(New Binding("Tag", dsPriv, "AdminPriv.chkrestoredatabase"))

            If chkrestoredatabase.Tag = 1 Then
                chkrestoredatabase.Checked = True
            End If

            chkrestoredatabase.DataBindings.Clear()
            chkmonthly.DataBindings.Add(New Binding("Tag", dsPriv, "AdminPriv.chkmonthly"))

            If chkmonthly.Tag = 1 Then
                chkmonthly.Checked = True
            End If

            chkmonthly.DataBindings.Clear()
            chknetwork.DataBindings.Add(New Binding("Tag", dsPriv, "AdminPriv.chknetwork"))

            ' The network privilege also ticks the rates box. This matches
            ' btnsaveprivileges_Click, which saves rates as 1 whenever network is saved as 1.
            If chknetwork.Tag = 1 Then
                chknetwork.Checked = True
                chkrates.Checked = True
            End If

            chknetwork.DataBindings.Clear()
            chkfreesession.DataBindings.Add(New Binding("Tag", dsPriv, "AdminPriv.chkfreesession"))

            If chkfreesession.Tag = 1 Then
                chkfreesession.Checked = True
            End If

            chkfreesession.DataBindings.Clear()
            chkdesktop.DataBindings.Add(New Binding("Tag", dsPriv, "AdminPriv.chkdesktop"))

            If chkdesktop.Tag = 1 Then
                chkdesktop.Checked = True
            End If

            chkdesktop.DataBindings.Clear()
            commandPriv.Dispose()
            daPriv.Dispose()
            dsPriv.Dispose()
            Conn.Close()

        End If

        txtname.Text = ""
        txtpassword.Text = ""

        txtoldpassword.Text = ""
        txtnewpassword.Text = ""
        txtpasswordconfirm.Text = ""

        txtpasswordconfirmadd.Text = ""

        ' Two separate DataSets feed the two combo boxes. Binding both to one DataTable would make
        ' them share a currency position in the form's BindingContext, so picking a name in one
        ' list would move the other.
        Dim myconn As New OleDbConnection(myconnectionstringtime)

        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet

        myconn.Open()
        Dim Command As New OleDbCommand("Select * from Emppassname order by EmpName asc ", myconn)
        da.SelectCommand = Command
        da.Fill(ds, "Emppassname")
        ComboBox1.DataSource = ds.Tables("Emppassname")
        ComboBox1.DisplayMember = "EmpName"
        ds.Dispose()

        Dim ds1 As New DataSet
        Dim Command2 As New OleDbCommand("Select * from Emppassname order by EmpName asc ", myconn)
        da.SelectCommand = Command
        da.Fill(ds1, "Emppassname")
        ComboBox2.DataSource = ds1.Tables("Emppassname")
        ComboBox2.DisplayMember = "EmpName"


        da.Dispose()
        ds1.Dispose()
        myconn.Close()

        ' Clearing Text leaves no account preselected after a reload, so the user must pick one
        ' before submitting or deleting.
        ComboBox1.Text = ""
        ComboBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Enter submits the password change; any other key passes through a character filter.
    ''' </summary>
    Private Sub txtpasswordconfirm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpasswordconfirm.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Btnsubmit_Click(sender, e)
        Else
            ' Filters by character code. Code 32 (space) and the ranges 33–47, 58–63, 91–96 and
            ' 123–255 are rejected with a message, and e.Handled is set so the character is not
            ' entered. Digits 48–57, letters 65–90 and 97–122, control codes below 32 such as
            ' Backspace (8), and 64 fall outside every Case and pass. The same table is repeated
            ' in each name and password handler below.
            Select Case Asc(e.KeyChar)
                Case 32
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 33 To 47
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 58 To 63
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 91 To 96
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 123 To 255
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Adds a new employee account from txtname and txtpassword. Reserved names are refused first,
    ''' then empty or single-space fields, then a confirm mismatch. Only after that is the name
    ''' looked up and inserted if absent. FormEmp_Load runs afterwards whether the insert succeeded,
    ''' was refused or threw.
    ''' </summary>
    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' ToLower makes these reserved-name checks case-insensitive, so "ADMIN" or "oWnEr" is
        ' refused just like the exact spelling.
        If txtname.Text.ToLower = "owner" Then
            MsgBox("'Owner' name already registered. Please choose another name.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If
        If txtname.Text.ToLower = "admin" Then
            MsgBox("'Admin' name already registered. Please choose another name.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If
        If txtname.Text.ToLower = "all" Then
            MsgBox("'All' name already registered. Please choose another name.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If
        If txtname.Text = Nothing Then
            MsgBox("Name field is empty.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        ElseIf (txtname.Text = " ") Then
            MsgBox("Name cannot be space character only.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        If txtpassword.Text = Nothing Then
            MsgBox("Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        ElseIf (txtpassword.Text = " ") Then
            MsgBox("Password cannot be space character only.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        If txtpasswordconfirmadd.Text = Nothing Then
            MsgBox("Confirm Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        ElseIf (txtpasswordconfirmadd.Text = " ") Then
            MsgBox("Confirm Password cannot be space character only.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        If txtpassword.Text <> txtpasswordconfirmadd.Text Then
            MsgBox("New Password and Confirm Passwords not the same.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        Try
            Dim Conntime As New OleDbConnection(myconnectionstringtime)
            Dim datime As New OleDbDataAdapter
            Dim dstime As New DataSet
            Conntime.Open()
            ' Duplicate check: the INSERT only runs when this lookup returns no rows for the name,
            ' so this button never overwrites an existing account.
            Dim Commands As New OleDbCommand("Select * from Emppassname where EmpName = ? ", Conntime)
            Commands.Parameters.AddWithValue("?", txtname.Text)
            datime.SelectCommand = Commands
            dstime.Clear()
            datime.Fill(dstime, "Emppassname")

            If Me.BindingContext(dstime, "Emppassname").Count = 0 Then
                Dim insertcommand As New OleDbCommand("INSERT INTO Emppassname(EmpName,EmployeePassword) VALUES (? , ?)", Conntime)
                insertcommand.Parameters.AddWithValue("?", txtname.Text)
                insertcommand.Parameters.AddWithValue("?", txtpassword.Text)
                insertcommand.ExecuteNonQuery()
                insertcommand.Dispose()
                MsgBox("New employee name added.", MsgBoxStyle.Information, "ZenraVex")
            Else
                MsgBox("Employee name already registered. Please choose another name.", MsgBoxStyle.Information, "ZenraVex")
            End If

            datime.Dispose()
            dstime.Dispose()
            Commands.Dispose()
            Conntime.Close()

        Catch exc As Exception
            ' Any database or connection error is shown under the form's title. Focus then returns
            ' to the password box with its text selected for re-entry.
            MsgBox(exc.Message, MsgBoxStyle.Information, Me.Text)
            txtpassword.SelectAll()
            txtpassword.Focus()
        End Try
        FormEmp_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Deletes the account selected in ComboBox2 after a Yes/No confirmation. The three reserved
    ''' names are compared exactly as shown in the list and cannot be deleted.
    ''' </summary>
    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If ComboBox2.Text = "Owner" Then
            MsgBox("Cannot delete Owner account.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        ElseIf ComboBox2.Text = "Admin" Then
            MsgBox("Cannot delete Admin account.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        ElseIf ComboBox2.Text = "All" Then
            MsgBox("Cannot delete account 'All'.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If
        If MsgBox("Delete employee " & ComboBox2.Text & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = vbYes Then
            Dim Conntime As New OleDbConnection(myconnectionstringtime)
            Dim datime As New OleDbDataAdapter
            Dim dstime As New DataSet
            Conntime.Open()
            Dim deletecommand As New OleDbCommand("DELETE FROM Emppassname WHERE EmpName = ?", Conntime)
            deletecommand.Parameters.AddWithValue("?", ComboBox2.Text)
            deletecommand.ExecuteNonQuery()
            deletecommand.Dispose()
            dstime.Dispose()
            datime.Dispose()
            Conntime.Close()
            ' Send Employee Name to Clients tells the clients of this deletion.
            empnametodelete = ComboBox2.Text
            ' These two values are set only after the DELETE has run and only on a Yes answer. A
            ' No answer leaves them unchanged.
            senddeletenameflag = 1
        Else
            MsgBox("Employee name not deleted.", MsgBoxStyle.Information, "ZenraVex")
        End If
        ' Reload so the deleted name disappears from both lists.
        FormEmp_Load(sender, e)
    End Sub

    Private Sub txtpasswordconfirmadd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpasswordconfirmadd.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            btnadd_Click(sender, e)
        Else
            Select Case Asc(e.KeyChar)
                Case 32
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 33 To 47
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 58 To 63
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 91 To 96
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 123 To 255
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Enter in the delete list runs the same delete, including its reserved-name checks and
    ''' confirmation prompt.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            btndelete_Click(sender, e)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves focus along the add-employee chain: name, then password, then confirm, whose
    ''' Enter runs btnadd_Click.
    ''' </summary>
    Private Sub txtname_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtname.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            txtpassword.Focus()
        Else
            Select Case Asc(e.KeyChar)
                Case 32
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 33 To 47
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 58 To 63
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 91 To 96
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 123 To 255
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
            End Select
        End If
    End Sub

    Private Sub txtpassword_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpassword.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            txtpasswordconfirmadd.Focus()
        Else
            Select Case Asc(e.KeyChar)
                Case 32
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 33 To 47
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 58 To 63
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 91 To 96
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 123 To 255
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' In the change-password chain, Enter moves from old password to new password to confirm,
    ''' whose Enter calls Btnsubmit_Click.
    ''' </summary>
    Private Sub txtoldpassword_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtoldpassword.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            txtnewpassword.Focus()
        Else
            Select Case Asc(e.KeyChar)
                Case 32
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 33 To 47
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 58 To 63
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 91 To 96
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 123 To 255
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
            End Select
        End If
    End Sub

    Private Sub txtnewpassword_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnewpassword.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            txtpasswordconfirm.Focus()
        Else
            Select Case Asc(e.KeyChar)
                Case 32
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 33 To 47
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 58 To 63
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 91 To 96
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
                Case 123 To 255
                    MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                    e.Handled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clicking or tabbing into a box selects its whole content, so typing replaces the previous
    ''' value instead of appending to it. The handlers below follow the same pattern for the other
    ''' boxes.
    ''' </summary>
    Private Sub txtname_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtname.MouseDown
        txtname.SelectAll()
        txtname.Focus()

    End Sub

    Private Sub txtname_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.Enter
        txtname.SelectAll()
        txtname.Focus()
    End Sub

    Private Sub txtpassword_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtpassword.MouseDown
        txtpassword.SelectAll()
        txtpassword.Focus()

    End Sub

    Private Sub txtpassword_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpassword.Enter
        txtpassword.SelectAll()
        txtpassword.Focus()
    End Sub

    Private Sub txtpasswordconfirmadd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpasswordconfirmadd.Enter
        txtpasswordconfirmadd.SelectAll()
        txtpasswordconfirmadd.Focus()
    End Sub

    Private Sub txtoldpassword_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtoldpassword.MouseDown
        txtoldpassword.SelectAll()
        txtoldpassword.Focus()

    End Sub

    Private Sub txtoldpassword_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtoldpassword.Enter
        txtoldpassword.SelectAll()
        txtoldpassword.Focus()
    End Sub

    Private Sub txtnewpassword_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtnewpassword.MouseDown
        txtnewpassword.SelectAll()
        txtnewpassword.Focus()

    End Sub

    Private Sub txtnewpassword_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnewpassword.Enter
        txtnewpassword.SelectAll()
        txtnewpassword.Focus()
    End Sub

    Private Sub txtpasswordconfirm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtpasswordconfirm.MouseDown
        txtpasswordconfirm.SelectAll()
        txtpasswordconfirm.Focus()

    End Sub

    Private Sub txtpasswordconfirm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpasswordconfirm.Enter
        txtpasswordconfirm.SelectAll()
        txtpasswordconfirm.Focus()
    End Sub

    ''' <summary>
    ''' Btnsubmit_Click changes the Admin account without an old password. So the old-password box
    ''' is disabled while Admin is selected and enabled for any other name.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        If ComboBox1.Text = "Admin" Then
            txtoldpassword.Enabled = False
        Else
            txtoldpassword.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the Admin privilege settings, and only an Owner login may do this. Each check box
    ''' becomes 0 or 1 in two places. Its Tag feeds the SQL below. A matching admin variable not
    ''' declared in this form also gets the value, so code reading those variables sees the change
    ''' without a new database read.
    ''' </summary>
    Private Sub btnsaveprivileges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsaveprivileges.Click
        Dim Comm As OleDbCommand

        If employname <> "Owner" Then
            MsgBox("Please log in using 'Owner' account.", MsgBoxStyle.Information, "ZenraVex")
            Exit Sub
        End If

        If chkrates.Checked = True Then
            chkrates.Tag = 1
            adminrate = 1
        Else
            chkrates.Tag = 0
            adminrate = 0
        End If

        If chkitems.Checked = True Then
            chkitems.Tag = 1
            adminitems = 1
        Else
            chkitems.Tag = 0
            adminitems = 0
        End If

        If chkeditdatabase.Checked = True Then
            chkeditdatabase.Tag = 1
            admindatabase = 1
        Else
            chkeditdatabase.Tag = 0
            admindatabase = 0
        End If

        If chkemployees.Checked = True Then
            chkemployees.Tag = 1
            adminemployees = 1
        Else
            chkemployees.Tag = 0
            adminemployees = 0
        End If

        If chkrestoredatabase.Checked = True Then
            chkrestoredatabase.Tag = 1
            adminrestore = 1
        Else
            chkrestoredatabase.Tag = 0
            adminrestore = 0
        End If

        If chkmonthly.Checked = True Then
            chkmonthly.Tag = 1
            adminmonthly = 1
        Else
            chkmonthly.Tag = 0
            adminmonthly = 0
        End If

        ' This block must stay after the rates block because it overwrites the rates values,
        ' leaving rates equal to network. Example: rates ticked but network unticked gives
        ' chkrates.Tag = 0 and adminrate = 0.
        If chknetwork.Checked = True Then
            chknetwork.Tag = 1
            adminnetwork = 1
            chkrates.Tag = 1
            adminrate = 1
        Else
            chknetwork.Tag = 0
            adminnetwork = 0
            chkrates.Tag = 0
            adminrate = 0
        End If

        If chkfreesession.Checked = True Then
            chkfreesession.Tag = 1
            adminfreesession = 1
        Else
            chkfreesession.Tag = 0
            adminfreesession = 0
        End If

        If chkdesktop.Checked = True Then
            chkdesktop.Tag = 1
            admindesktop = 1
        Else
            chkdesktop.Tag = 0
            admindesktop = 0
        End If

        Try
            Dim connpriv As New OleDbConnection(myconnectionstringtime)
            connpriv.Open()
            ' Updates the AdminPriv row named 'DoNotChange'. Each value is Val of a Tag just set
            ' to 0 or 1, so the text placed between the quotes is always "0" or "1".
            Comm = New OleDbCommand("Update AdminPriv Set chkdesktop='" & Val(chkdesktop.Tag) & "',chkfreesession = '" & Val(chkfreesession.Tag) & "',chkrates = '" & Val(chkrates.Tag) & "', chkitems = '" & Val(chkitems.Tag) & "',chkeditdatabase = '" & Val(chkeditdatabase.Tag) & "',chkemployees = '" & Val(chkemployees.Tag) & "',chkrestoredatabase = '" & Val(chkrestoredatabase.Tag) & "',chkmonthly = '" & Val(chkmonthly.Tag) & "',chknetwork = '" & Val(chknetwork.Tag) & "'where Name = 'DoNotChange'", connpriv)
            Comm.ExecuteNonQuery()
            Comm.Dispose()
            connpriv.Close()

            MsgBox("Admin's privileges saved.", MsgBoxStyle.Information, "ZenraVex")
        Catch exc As Exception
            ' On failure the full exception text is shown, stack trace included. The admin
            ' variables set above keep their new values even though the database was not updated.
            MsgBox(exc.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' On every close, however it is triggered, each of three files in the base directory is copied
    ''' to a second name, overwriting any earlier copy. interopt.dll, the database this form uses,
    ''' is one of them. FileInfo.CopyTo throws if a source file is missing, and nothing here catches
    ''' that exception.
    ''' </summary>
    Private Sub FormEmp_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim filecopycu As New IO.FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interocu.dll")
        filecopycu.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobc.dll", True)

        Dim filecopys As New IO.FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interops.dll")
        filecopys.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobs.dll", True)

        Dim filecopyt As New IO.FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interopt.dll")
        filecopyt.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobt.dll", True)
    End Sub
End Class
