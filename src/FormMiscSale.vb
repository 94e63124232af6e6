Imports System.Data.OleDb
''' <summary>
''' Misc sales of a running session: up to five lines (quantity, item, price, total) kept on the
''' session's Timer row, whose TextTNUM is Module1.transnum. Form1's TimerItems sums the totals
''' once this closes.
''' </summary>
Public Class FormMiscSale
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp
    Dim dsitems As New DataSet
    Dim txtqty() As TextBox
    Dim cbxitem() As ComboBox
    Dim lblprice() As Label
    Dim lbltotals() As Label

    ''' <summary>
    ''' Lists the items in every line and shows the lines already stored on the Timer row; line 5
    ''' may hold the client's own sales, which are not in Items, so stored prices are kept.
    ''' </summary>
    Private Sub FormMiscSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtqty = New TextBox() {txtqty1, txtqty2, txtqty3, txtqty4, txtqty5}
        cbxitem = New ComboBox() {cbxitem1, cbxitem2, cbxitem3, cbxitem4, cbxitem5}
        lblprice = New Label() {lblprice1, lblprice2, lblprice3, lblprice4, lblprice5}
        lbltotals = New Label() {lbltotal1, lbltotal2, lbltotal3, lbltotal4, lbltotal5}
        lbltransactions1.Text = "TNUM " & transnum

        Dim myconnection As New OleDbConnection(myconnectionstringtime)
        Dim myadapter As New OleDbDataAdapter
        Dim dstimer As New DataSet
        myadapter.SelectCommand = New OleDbCommand("Select * from Items order by ItemName asc", myconnection)
        myadapter.Fill(dsitems, "Items")
        myadapter.SelectCommand = New OleDbCommand("Select * from Timer where TextTNUM = ?", myconnection)
        myadapter.SelectCommand.Parameters.AddWithValue("?", CStr(transnum))
        myadapter.Fill(dstimer, "Timer")
        For n As Integer = 0 To 4
            For Each item As DataRow In dsitems.Tables("Items").Rows
                cbxitem(n).Items.Add(item("ItemName"))
            Next
            Dim s As String = IIf(n = 0, "", CStr(n + 1))
            If dstimer.Tables("Timer").Rows.Count > 0 AndAlso Val("" & dstimer.Tables("Timer").Rows(0)("Quantity" & s)) <> 0 Then
                txtqty(n).Text = Val("" & dstimer.Tables("Timer").Rows(0)("Quantity" & s))
                cbxitem(n).Text = "" & dstimer.Tables("Timer").Rows(0)("Particulars" & s)
                lblprice(n).Text = Val("" & dstimer.Tables("Timer").Rows(0)("ItemPrice" & s))
            End If
        Next
        myadapter.Dispose()
        dstimer.Dispose()
        showtotals()
    End Sub

    Private Sub cbxitem1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxitem1.SelectedIndexChanged, cbxitem2.SelectedIndexChanged, cbxitem3.SelectedIndexChanged, cbxitem4.SelectedIndexChanged, cbxitem5.SelectedIndexChanged
        If cbxitem Is Nothing OrElse sender.SelectedIndex < 0 Then Exit Sub
        lblprice(Array.IndexOf(cbxitem, sender)).Text = Val("" & dsitems.Tables("Items").Rows(sender.SelectedIndex)("ItemPrice"))
        showtotals()
    End Sub

    Private Sub txtqty1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtqty1.TextChanged, txtqty2.TextChanged, txtqty3.TextChanged, txtqty4.TextChanged, txtqty5.TextChanged
        showtotals()
    End Sub

    ''' <summary>
    ''' Each line's total is its quantity times its price; lbltotal is their sum.
    ''' </summary>
    Private Sub showtotals()
        If lbltotals Is Nothing Then Exit Sub
        Dim sum As Double
        For n As Integer = 0 To 4
            lbltotals(n).Text = Val(txtqty(n).Text) * Val(lblprice(n).Text)
            sum = sum + Val(lbltotals(n).Text)
        Next
        lbltotal.Text = sum
    End Sub

    ''' <summary>
    ''' Stores all five lines, unused ones as 0 and "" so the sums never meet a Null, and the total
    ''' in OtherItemsTemp, which a restore or transfer reads back.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim myconnection As New OleDbConnection(myconnectionstringtime)
        myconnection.Open()
        Dim mycommand As New OleDbCommand("Update Timer Set Quantity = ?,Particulars = ?,ItemPrice = ?,ItemTotal = ?,Quantity2 = ?,Particulars2 = ?,ItemPrice2 = ?,ItemTotal2 = ?,Quantity3 = ?,Particulars3 = ?,ItemPrice3 = ?,ItemTotal3 = ?,Quantity4 = ?,Particulars4 = ?,ItemPrice4 = ?,ItemTotal4 = ?,Quantity5 = ?,Particulars5 = ?,ItemPrice5 = ?,ItemTotal5 = ?,OtherItemsTemp = ? where TextTNUM = ?", myconnection)
        For n As Integer = 0 To 4
            mycommand.Parameters.AddWithValue("?", Val(txtqty(n).Text))
            mycommand.Parameters.AddWithValue("?", cbxitem(n).Text)
            mycommand.Parameters.AddWithValue("?", Val(lblprice(n).Text))
            mycommand.Parameters.AddWithValue("?", Val(lbltotals(n).Text))
        Next
        mycommand.Parameters.AddWithValue("?", Val(lbltotal.Text))
        mycommand.Parameters.AddWithValue("?", CStr(transnum))
        mycommand.ExecuteNonQuery()
        mycommand.Dispose()
        myconnection.Close()
        Me.Close()
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets Form1's TimerItems read the new total.
    ''' </summary>
    Private Sub FormMiscSale_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        timeritemflag = 0
    End Sub
End Class
