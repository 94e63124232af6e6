' Maintains the Items table of an OLE DB database file in the application folder: adding a named
' item with a price, changing an item's price, and deleting an item. Each action opens its own
' short-lived connection with the shared connection string, runs parameterized SQL, and then calls
' FormAddItem_Load to rebind both item combo boxes and empty every input. Picking a name in the
' first combo box looks up its price and records that name in stritemname, which the edit button
' later uses to find the row it replaces. Key filters and TextChanged checks keep the price boxes
' numeric, and closing the form copies three files in the application folder to second names.
Imports System.Data.OleDb
Imports System.IO
Public Class FormAddItem
    ''' <summary>
    ''' Name last picked in cbxitemname1. btnedit_Click deletes the row with this name before
    ''' inserting the edited one, and it stays Nothing until the first selection.
    ''' </summary>
    Dim stritemname As String
    ''' <summary>
    ''' Built once per form from the application base directory and dbp, and shared by every query
    ''' on this form.
    ''' </summary>
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp


    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' VB compares a String with Nothing as if Nothing were an empty string, so this catches an
        ' empty box.
        If txtitemname.Text = Nothing Then
            MsgBox("Item Name field is empty.", MsgBoxStyle.Information, "ZenraVex") : txtitemname.Focus() : Exit Sub
        End If
        If txtprice1.Text = Nothing Then
            MsgBox("Price field is empty.", MsgBoxStyle.Information, "ZenraVex") : txtprice1.SelectAll() : txtprice1.Focus() : Exit Sub
        End If
        If Not IsNumeric(txtprice1.Text) Then
            MsgBox("Price field must be numeric.", MsgBoxStyle.Information, "ZenraVex") : txtprice1.SelectAll() : txtprice1.Focus() : Exit Sub
        End If
        ' The check above already guarantees a non-empty name, so Substring(0, 1) cannot fail.
        ' Only a leading space is rejected; trailing spaces are kept.
        If txtitemname.Text <> String.Empty Then
            If txtitemname.Text.Substring(0, 1) = " " Then MsgBox("Please remove all leading spaces before the text.", _
            MsgBoxStyle.Information, "ZenraVex") : txtitemname.Focus() : txtitemname.SelectAll() : Exit Sub
        End If
        '//////////////////////////////////////////////////////////////
        Dim myconnectiontime As OleDbConnection = New OleDbConnection(myconnectionstringtime)
        Dim dataadaptertime As OleDbDataAdapter = New OleDbDataAdapter
        Dim datasettime As DataSet = New DataSet
        Dim mycommandtime As OleDbCommand
        myconnectiontime.Open()
        ' OLE DB binds parameters by position and ignores their names, so every AddWithValue in
        ' this form must follow the order of the question marks.
        mycommandtime = New OleDbCommand("Select * from Items where ItemName = ? ", myconnectiontime)
        mycommandtime.Parameters.AddWithValue("@ItemName", txtitemname.Text)
        dataadaptertime.SelectCommand = mycommandtime
        datasettime.Clear()
        dataadaptertime.Fill(datasettime, "Items")
        '//////////////////////////////////////////////////////////////
        If Me.BindingContext(datasettime, "Items").Count = 0 Then
            Dim myconnectiontimeins1 As OleDbConnection = New OleDbConnection(myconnectionstringtime)
            Dim mycommandtimeins1 As OleDbCommand
            myconnectiontimeins1.Open()
            mycommandtimeins1 = New OleDbCommand("INSERT INTO Items(ItemName,ItemPrice) VALUES (? , ?)", myconnectiontimeins1)
            mycommandtimeins1.Parameters.AddWithValue("@ItemName", txtitemname.Text)
            ' The price is passed as the typed text, which IsNumeric has already accepted, and the
            ' database converts it.
            mycommandtimeins1.Parameters.AddWithValue("@ItemPrice", txtprice1.Text)
            mycommandtimeins1.ExecuteNonQuery()
            myconnectiontimeins1.Close()
            mycommandtimeins1.Dispose()
            MsgBox("New item added.", MsgBoxStyle.Information, "ZenraVex")
        Else
            ' The duplicate branch exits without reloading, so the typed name and price stay in
            ' place for correction.
            myconnectiontime.Close()
            MsgBox("Item name already registered. Please choose another name.", MsgBoxStyle.Information, "ZenraVex") : txtitemname.SelectAll() : txtitemname.Focus() : Exit Sub
        End If
        mycommandtime.Dispose()
        myconnectiontime.Close()
        ' Reloading shows the new item in both combo boxes and clears all inputs.
        FormAddItem_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Runs at form load and again after each successful add, edit or delete. Both combo boxes are
    ''' filled with every item sorted by name over one connection, then all five inputs are emptied.
    ''' </summary>
    Private Sub FormAddItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myconnectiontimeprd As OleDbConnection = New OleDbConnection(myconnectionstringtime)
        Dim dataadapterprd As OleDbDataAdapter = New OleDbDataAdapter
        Dim datasetprd As DataSet = New DataSet
        Dim mycommandprd As OleDbCommand
        myconnectiontimeprd.Open()
        Dim strprd As String = "Select * from Items order by ItemName asc "
        mycommandprd = New OleDbCommand(strprd, myconnectiontimeprd)
        dataadapterprd.SelectCommand = mycommandprd
        dataadapterprd.Fill(datasetprd, "Items")
        cbxitemname1.DataSource = datasetprd.Tables("Items")
        cbxitemname1.DisplayMember = "ItemName"
        datasetprd.Dispose()

        ' A second data set gives cbxitemname2 its own table. If both combo boxes were bound to
        ' one table they would share one currency manager, and choosing in one would move the
        ' other.
        Dim datasetprd1 As DataSet = New DataSet
        Dim mycommandprd1 As OleDbCommand
        mycommandprd1 = New OleDbCommand(strprd, myconnectiontimeprd)
        dataadapterprd.SelectCommand = mycommandprd1
        dataadapterprd.Fill(datasetprd1, "Items")
        cbxitemname2.DataSource = datasetprd1.Tables("Items")
        cbxitemname2.DisplayMember = "ItemName"
        dataadapterprd.Dispose() : datasetprd1.Dispose()
        myconnectiontimeprd.Close()
        txtitemname.Text = ""
        txtprice1.Text = ""
        txtprice2.Text = ""
        cbxitemname1.Text = ""
        cbxitemname2.Text = ""
    End Sub

    ''' <summary>
    ''' A price change is a delete followed by an insert. For example, after picking "Soap" and
    ''' entering 12, the Soap row is deleted and (Soap, "12") is inserted.
    ''' </summary>
    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        If cbxitemname1.Text = Nothing Then MsgBox("Item Name field is empty.", MsgBoxStyle.Information, "ZenraVex") : Exit Sub
        If cbxitemname1.Text = Nothing Then MsgBox("Price field is empty.", MsgBoxStyle.Information, "ZenraVex") : Exit Sub
        If txtprice2.Text = Nothing Then MsgBox("Price field is empty.", MsgBoxStyle.Information, "ZenraVex") : Exit Sub
        If Not IsNumeric(txtprice2.Text) Then
            MsgBox("Price field must be numeric.", MsgBoxStyle.Information, "ZenraVex") : txtprice2.SelectAll() : txtprice2.Focus() : Exit Sub
        End If


        Dim myconnection1 As OleDbConnection = New OleDbConnection(myconnectionstringtime)
        Dim mycommand1 As OleDbCommand
        myconnection1.Open()
        mycommand1 = New OleDbCommand("Delete From Items where ItemName = ?", myconnection1)
        ' Before any selection stritemname is Nothing, and If substitutes an empty string so the
        ' parameter still has a value.
        mycommand1.Parameters.AddWithValue("@ItemName", If(stritemname, String.Empty))
        mycommand1.ExecuteNonQuery()
        myconnection1.Close()
        mycommand1.Dispose()


        Dim myconnectionins As OleDbConnection = New OleDbConnection(myconnectionstringtime)

        Dim mycommandIns As OleDbCommand
        myconnectionins.Open()
        mycommandIns = New OleDbCommand("INSERT INTO Items(ItemName,ItemPrice) VALUES (? , ?)", myconnectionins)
        ' The inserted name is the combo box's current text. If the user typed a different name
        ' after picking, the picked row is removed and a row under the typed name is added.
        mycommandIns.Parameters.AddWithValue("@ItemName", cbxitemname1.Text)
        mycommandIns.Parameters.AddWithValue("@ItemPrice", txtprice2.Text)
        mycommandIns.ExecuteNonQuery()
        myconnectionins.Close()
        mycommandIns.Dispose()
        MsgBox("Item price changed.", MsgBoxStyle.Information, "ZenraVex")
        FormAddItem_Load(sender, e)
    End Sub

    Private Sub cbxitemname1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxitemname1.SelectedValueChanged
        ' An empty name clears the price first, but the lookup below still runs with an empty
        ' parameter.
        If cbxitemname1.Text = "" Then txtprice2.Text = ""
        Dim myconnectionprice2 As OleDbConnection = New OleDbConnection(myconnectionstringtime)
        Dim dataadapterprice2 As OleDbDataAdapter = New OleDbDataAdapter
        Dim datasetprice2 As DataSet = New DataSet
        Dim mycommandprice2 As OleDbCommand
        myconnectionprice2.Open()
        mycommandprice2 = New OleDbCommand("Select * from Items where ItemName = ?", myconnectionprice2)
        mycommandprice2.Parameters.AddWithValue("@ItemName", cbxitemname1.Text)
        dataadapterprice2.SelectCommand = mycommandprice2
        dataadapterprice2.Fill(datasetprice2, "Items")

        lbltxtprice2temp.DataBindings.Clear()
        ' The hidden label is bound to ItemPrice of the current row, the first match, which reads
        ' the price out of the data set. Val then turns that text into a number, so "12.50" shows
        ' as 12.5.
        lbltxtprice2temp.DataBindings.Add(New Binding("Text", datasetprice2, "Items.ItemPrice"))
        txtprice2.Text = Val(lbltxtprice2temp.Text)
        dataadapterprice2.Dispose()
        datasetprice2.Dispose()
        myconnectionprice2.Close()
        txtprice2.SelectAll() : txtprice2.Focus()
        ' Recorded after the price is shown, so btnedit_Click knows which row to replace.
        stritemname = cbxitemname1.Text
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        Dim myconnectiontime As OleDbConnection = New OleDbConnection(myconnectionstringtime)
        Dim dataadaptertime As OleDbDataAdapter = New OleDbDataAdapter
        Dim mycommandtime As OleDbCommand
        myconnectiontime.Open()
        Dim datasettime As DataSet = New DataSet
        mycommandtime = New OleDbCommand("Select * from Timer", myconnectiontime)
        dataadaptertime.SelectCommand = mycommandtime
        dataadaptertime.Fill(datasettime, "Timer")

        ' Any row in Timer blocks deletion. The table is only counted here, not read.
        If Me.BindingContext(datasettime, "Timer").Count > 0 Then
            MsgBox("Please log out all users before deleting items.", MsgBoxStyle.Information, "ZenraVex")
            datasettime.Dispose() : mycommandtime.Dispose() : dataadaptertime.Dispose()
            myconnectiontime.Close()
            Exit Sub
        End If

        datasettime.Dispose() : mycommandtime.Dispose() : dataadaptertime.Dispose()
        myconnectiontime.Close()
        If cbxitemname2.Text = Nothing Then MsgBox("Item Name field is empty.", MsgBoxStyle.Information, "ZenraVex") : Exit Sub
        ' The name is only removed after the user confirms with Yes.
        If MsgBox("Delete " & cbxitemname2.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ZenraVex") = MsgBoxResult.Yes Then
            Dim myconnection As OleDbConnection = New OleDbConnection(myconnectionstringtime)
            Dim mycommand As OleDbCommand
            myconnection.Open()
            mycommand = New OleDbCommand("Delete From Items where ItemName = ?", myconnection)
            mycommand.Parameters.AddWithValue("@ItemName", cbxitemname2.Text)
            mycommand.ExecuteNonQuery()
            myconnection.Close()
            mycommand.Dispose()
        Else
            ' Declining clears the choice and exits without reloading the lists.
            cbxitemname2.Text = ""
            Exit Sub
        End If
        cbxitemname2.Text = ""
        FormAddItem_Load(sender, e)
    End Sub

    Private Sub txtitemname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtitemname.KeyPress
        ' Enter only moves focus. The Select below still sees the key and lets it through.
        If e.KeyChar = ChrW(Keys.Enter) Then txtprice1.Focus()
        Select Case Asc(e.KeyChar)
            ' Code 39 is the apostrophe, which is swallowed by setting Handled.
            Case 39
                MsgBox("Invalid character used.", MsgBoxStyle.Information, "ZenraVex")
                e.Handled = True
        End Select
    End Sub

    Private Sub txtprice2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtprice2.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If txtprice2.Text = Nothing Then
                MsgBox("Price field is empty.", MsgBoxStyle.Information, "ZenraVex") : txtprice2.Focus()
                Exit Sub
            End If

            ' An Enter with text takes the same path as the edit button, with the key event passed
            ' along as its arguments.
            btnedit_Click(sender, e)
        End If
        Select Case Asc(e.KeyChar)
            ' These ranges leave control keys such as Backspace and Enter, the period (46), the
            ' digits 48 to 57 and '@' (64) unblocked. For example, '-' (45) and ',' (44) are
            ' refused, so a negative price cannot be typed. txtprice2_TextChanged rejects any
            ' result that is not numeric.
            Case 32 To 45, 47, 65 To 255, 58 To 63
                MsgBox("Please use numeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                e.Handled = True
        End Select
    End Sub

    Private Sub txtprice1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtprice1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If txtprice1.Text = Nothing Then
                MsgBox("Price field is empty.", MsgBoxStyle.Information, "ZenraVex") : txtprice1.Focus()
                Exit Sub
            End If
            ' Enter with a price submits the new item directly.
            btnadd_Click(sender, e)
        End If
        Select Case Asc(e.KeyChar)
            ' Same filter as txtprice2_KeyPress. txtprice1_TextChanged rejects any result that is
            ' not numeric.
            Case 32 To 45, 47, 65 To 255, 58 To 63
                MsgBox("Please use numeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles both combo boxes. Enter in either one moves focus to txtprice2, the edit price box.
    ''' </summary>
    Private Sub cbxitemname1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbxitemname1.KeyPress, cbxitemname2.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then txtprice2.SelectAll() : txtprice2.Focus()
        Select Case Asc(e.KeyChar)
            ' Letters, digits, space and control keys pass. The blocked ranges cover punctuation
            ' and symbols, plus codes 123 to 255, which include accented letters.
            Case 33 To 47, 58 To 63, 91 To 96, 123 To 255
                MsgBox("Please use alphanumeric characters only.", MsgBoxStyle.Information, "ZenraVex")
                e.Handled = True
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closing raises FormAddItem_Closing, which copies the files.
        Close()
    End Sub

    Private Sub txtitemname_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtitemname.MouseDown
        ' Selecting everything on click and on focus makes typing replace the old value instead of
        ' adding to it. The price boxes below use the same pattern.
        txtitemname.SelectAll()
    End Sub

    Private Sub txtitemname_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtitemname.Enter
        txtitemname.SelectAll()
    End Sub

    Private Sub txtprice1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtprice1.MouseDown
        txtprice1.SelectAll()
    End Sub

    Private Sub txtprice1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtprice1.Enter
        txtprice1.SelectAll()
    End Sub

    Private Sub txtprice2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtprice2.MouseDown
        txtprice2.SelectAll()
    End Sub

    Private Sub txtprice2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtprice2.Enter
        txtprice2.SelectAll()
    End Sub

    Private Sub txtprice1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtprice1.TextChanged
        ' A result that is not numeric, such as "12a", is reported and the box is emptied. Setting
        ' Text to an empty string raises this event again, and the empty test then lets it pass.
        If IsNumeric(txtprice1.Text) = False And txtprice1.Text <> "" Then
            MsgBox("Entry not numeric.", MsgBoxStyle.Information, "ZenraVex")
            txtprice1.Text = ""
            txtprice1.SelectAll() : txtprice1.Focus()
        End If
    End Sub

    Private Sub txtprice2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtprice2.TextChanged
        ' Same rule as txtprice1_TextChanged, applied to the edit price.
        If IsNumeric(txtprice2.Text) = False And txtprice2.Text <> "" Then
            MsgBox("Entry not numeric.", MsgBoxStyle.Information, "ZenraVex")
            txtprice2.Text = ""
            txtprice2.SelectAll() : txtprice2.Focus()
        End If
    End Sub

    Private Sub FormAddItem_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Each CopyTo overwrites its target because of True. A missing source file raises an
        ' exception that stops the remaining copies.
        Dim filecopy As FileInfo = New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interocu.dll")
        filecopy.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobc.dll", True)
        Dim filecopys As FileInfo = New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interops.dll")
        filecopys.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobs.dll", True)
        Dim filecopyt As FileInfo = New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "interopt.dll")
        filecopyt.CopyTo(AppDomain.CurrentDomain.BaseDirectory & "interobt.dll", True)
    End Sub

    Private Sub txtitemname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtitemname.TextChanged
        ' ToLower makes the reserved-name test case-insensitive, so "Less : Downpayment" is
        ' refused too. Emptying the box raises this event again without effect.
        If txtitemname.Text.ToLower = "less : downpayment" Then MsgBox("This item name is reserved.", _
MsgBoxStyle.Information, "ZenraVex") : txtitemname.Focus() : txtitemname.SelectAll() : txtitemname.Text = "" : Exit Sub
    End Sub
End Class
