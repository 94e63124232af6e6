''' <summary>
''' Registers a new customer name and password in the Passname table of a password-protected Jet
''' database or, when the form's Tag is set, changes an existing customer's password.
''' Btnsubmit_Click handles both cases. It validates the three text boxes, queries Passname for a
''' matching row, then inserts or updates through a second connection and closes the form on
''' success. The KeyPress handlers limit typing to letters, digits and '@', and Enter moves focus
''' from name to password to confirm, where it submits. The Enter and MouseDown handlers select a
''' box's whole text so typing replaces it.
''' </summary>
Public Class FormCustNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built once per form instance: Jet 4.0 provider, database file in the application's base
    ''' directory, password taken from dbp.
    ''' </summary>
    Dim myconnectionstringcust As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & System.AppDomain.CurrentDomain.BaseDirectory() & "interocu.dll" & ";Jet OLEDB:Database Password=" & dbp
    Private Sub Btnsubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsubmit.Click
        ' Tag selects the mode. Empty or Nothing (VB compares Nothing equal to "") means register.
        ' Any other value means change password, where txtpassword holds the old password and
        ' txtpasswordconfirm the new one.
        If Me.Tag = "" Then
            ' Comparing Text with Nothing is true for an empty box, so the checks stop at the
            ' first empty field and put the cursor there.
            If txtname.Text = Nothing Then
                MsgBox("Name field is empty.", MsgBoxStyle.Information, "ZenraVex")
                txtname.SelectAll()
                txtname.Focus()
                Exit Sub
            ElseIf txtpassword.Text = Nothing Then
                MsgBox("Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
                txtpassword.SelectAll()
                txtpassword.Focus()
                Exit Sub
            ElseIf txtpasswordconfirm.Text = Nothing Then
                MsgBox("Confirm Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
                txtpasswordconfirm.SelectAll()
                txtpasswordconfirm.Focus()
                Exit Sub
            ElseIf txtpassword.Text <> txtpasswordconfirm.Text Then

                ' On a mismatch, focus returns to the first password box so both can be retyped.
                MsgBox("Passwords not the same. Please retype both passwords.", MsgBoxStyle.Information, "ZenraVex")

                txtpassword.SelectAll()
                txtpassword.Focus()
                Exit Sub
            End If
            Dim myconnection As New System.Data.OleDb.OleDbConnection(myconnectionstringcust)
            Dim mydataadapter As New OleDb.OleDbDataAdapter
            Dim mydataset As New DataSet
            myconnection.Open()
            ' OleDb ignores parameter names and binds values to the ? placeholders in the order
            ' they are added.
            Dim cmd As New OleDb.OleDbCommand("Select * from Passname where CustomerName = ? ", myconnection)
            cmd.Parameters.AddWithValue("@CustomerName", txtname.Text)
            mydataadapter.SelectCommand = cmd
            mydataset.Clear()
            mydataadapter.Fill(mydataset, "Passname")

            ' The currency manager's Count equals the rows returned, so 0 means the name is
            ' unused. The first connection stays open while the insert runs on its own connection.
            If Me.BindingContext.Item(mydataset, "Passname").Count = 0 Then
                Dim myconnection2 As New System.Data.OleDb.OleDbConnection(myconnectionstringcust)
                myconnection2.Open()
                ' DateRegistered is filled by now inside the SQL rather than by a parameter.
                Dim cmd2 As New OleDb.OleDbCommand("INSERT INTO Passname(CustomerName,CustomerPassword,DateRegistered) VALUES (? , ?,now)", myconnection2)
                cmd2.Parameters.AddWithValue("@CustomerName", txtname.Text)
                cmd2.Parameters.AddWithValue("@CustomerPassword", Me.txtpassword.Text)
                cmd2.ExecuteNonQuery()
                myconnection2.Close()
                cmd2.Dispose()
                MsgBox(vbCrLf & vbCrLf & "New name created." & "                " & vbCrLf & vbCrLf, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ZenraVex")
                ' Closing the form does not end this method, so the disposal and close below still
                ' run.
                Me.Close()
            Else
                MsgBox("Customer name already registered. Please choose another name.", MsgBoxStyle.Information, "ZenraVex")
                txtname.SelectAll()
                txtname.Focus()
            End If

            ' Reached on both the insert and the duplicate-name branch, so the lookup connection
            ' is closed either way.
            cmd.Dispose()
            myconnection.Close()
        Else
            If txtname.Text = Nothing Then
                MsgBox("Name field is empty.", MsgBoxStyle.Information, "ZenraVex")
                txtname.SelectAll()
                txtname.Focus()
                Exit Sub
            ElseIf txtpassword.Text = Nothing Then
                MsgBox("Old Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
                txtpassword.SelectAll()
                txtpassword.Focus()
                Exit Sub
            ElseIf txtpasswordconfirm.Text = Nothing Then
                MsgBox("New Password field is empty.", MsgBoxStyle.Information, "ZenraVex")
                txtpasswordconfirm.SelectAll()
                txtpasswordconfirm.Focus()
                Exit Sub
            End If
            Dim myconnection As New System.Data.OleDb.OleDbConnection(myconnectionstringcust)
            Dim mydataadapter As New OleDb.OleDbDataAdapter
            Dim mydataset As New DataSet
            myconnection.Open()
            ' Both name and old password must match a row, so a wrong old password returns zero
            ' rows.
            Dim cmd As New OleDb.OleDbCommand("Select * from Passname where (CustomerName = ?) AND (CustomerPassword = ?)", myconnection)
            cmd.Parameters.AddWithValue("@CustomerName", txtname.Text)
            cmd.Parameters.AddWithValue("@CustomerPassword", txtpassword.Text)
            mydataadapter.SelectCommand = cmd
            mydataset.Clear()
            mydataadapter.Fill(mydataset, "Passname")

            If Me.BindingContext.Item(mydataset, "Passname").Count <> 0 Then
                Dim myconnection2 As New System.Data.OleDb.OleDbConnection(myconnectionstringcust)
                myconnection2.Open()
                ' Placeholders run new password, name, old password, and the three AddWithValue
                ' calls must follow that order. Swapping the first two, for example, would store
                ' the name as the password.
                Dim cmd2 As New OleDb.OleDbCommand("Update Passname SET CustomerPassword = ? where (CustomerName = ?) AND (CustomerPassword = ?) ", myconnection2)
                cmd2.Parameters.AddWithValue("@NewPassword", txtpasswordconfirm.Text)
                cmd2.Parameters.AddWithValue("@CustomerName", txtname.Text)
                cmd2.Parameters.AddWithValue("@CustomerPassword", txtpassword.Text)
                cmd2.ExecuteNonQuery()
                myconnection2.Close()
                cmd2.Dispose()

                MsgBox("Password changed.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ZenraVex")
                Me.Close()
            Else
                ' The form stays open with its fields unchanged so the user can correct and retry.
                MsgBox("Old Password does not match Customer Name. Change password failed.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ZenraVex")

            End If

            cmd.Dispose()
            myconnection.Close()

        End If

    End Sub

    Private Sub txtpasswordconfirm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpasswordconfirm.KeyPress
        ' Enter submits directly. The key then reaches the filter below, where code 13 is under 32
        ' and is not blocked.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            Btnsubmit_Click(sender, e)
        End If
        Select Case Asc(e.KeyChar)
            ' Blocked codes are 32–47 (space and punctuation), 58–63 (':' to '?'), 91–96 ('[' to
            ' '`') and 123–255. Digits 48–57, '@' 64, letters and control codes below 32 such as
            ' Backspace 8 pass. For example, 'a' (97) is kept and '-' (45) is rejected.
            Case 32 To 47, 58 To 63, 91 To 96, 123 To 255
                MsgBox("Please use alphanumeric characters only.")
                e.Handled = True
        End Select
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtname.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            ' Enter advances to the password box instead of submitting.
            Me.txtpassword.Focus()

        End If
        Select Case Asc(e.KeyChar)
            ' Same ranges as the confirm box, with the titled message box.
            Case 32 To 47, 58 To 63, 91 To 96, 123 To 255
                MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                e.Handled = True
        End Select
    End Sub

    Private Sub txtpassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpassword.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            ' Enter advances to the confirm box, which is the one that submits.
            Me.txtpasswordconfirm.Focus()
        End If
        Select Case Asc(e.KeyChar)
            Case 32 To 47, 58 To 63, 91 To 96, 123 To 255
                MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                e.Handled = True
        End Select
    End Sub


    ''' <summary>
    ''' A click selects the whole name so new typing replaces it.
    ''' </summary>
    Private Sub txtname_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtname.MouseDown
        txtname.SelectAll()
        txtname.Focus()
    End Sub

    Private Sub txtpassword_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtpassword.MouseDown
        txtpassword.SelectAll()
        txtpassword.Focus()
    End Sub

    Private Sub txtpasswordconfirm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtpasswordconfirm.MouseDown
        txtpasswordconfirm.SelectAll()
        txtpasswordconfirm.Focus()
    End Sub

    ''' <summary>
    ''' Tabbing into the box selects its text, matching the click behaviour.
    ''' </summary>
    Private Sub txtname_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.Enter

        txtname.SelectAll()
        txtname.Focus()

    End Sub

    Private Sub txtpassword_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpassword.Enter

        txtpassword.SelectAll()
        txtpassword.Focus()

    End Sub

    ''' <summary>
    ''' The confirm box gets the same select-on-entry behaviour as the other two boxes.
    ''' </summary>
    Private Sub txtpasswordconfirm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpasswordconfirm.Enter

        txtpasswordconfirm.SelectAll()
        txtpasswordconfirm.Focus()

    End Sub

End Class
