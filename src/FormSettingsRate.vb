Imports System.Data.OleDb
''' <summary>
''' Edits the rate settings, the SettingsRate row 'Computer Timer'. MainForm reads them only at
''' start, so a save asks for a restart and ends the program, except on a first start
''' (setupnetworkflag 1), where the network settings come next and end it. On a first start
''' (setuprateflag 1) closing without a save ends the program too.
''' </summary>
Public Class FormSettingsRate
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp
    Dim promoonrecord As Double, previouspromo As Double
    Dim saved As Boolean

    Private Sub FormSettingsRate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        da.SelectCommand = New OleDbCommand("Select * from SettingsRate where ComputerName ='Computer Timer'", New OleDbConnection(myconnectionstringtime))
        da.Fill(ds, "SettingsRate")
        da.SelectCommand.Dispose()
        da.Dispose()
        Dim row As DataRow = ds.Tables("SettingsRate").Rows(0)
        txtshopname.Text = row("ShopName").ToString
        txtlow.Text = Val(row("LowRate").ToString)
        txthigh.Text = Val(row("HighRate").ToString)
        txtsingle.Text = Val(row("SingleRate").ToString)
        txtminrental.Text = Val(row("MinimumRental").ToString)
        txtgrace.Text = Val(row("GracePeriod").ToString)
        promoonrecord = Val(row("PromoName").ToString)
        previouspromo = Val(row("PreviousPromoIndex").ToString)
        ' The billing (Timerpromo) takes 1000000 as no promo; the form shows it as 0.
        txtpromo.Text = If(promoonrecord = 1000000, 0, promoonrecord)
        txtsalesaccounting.Text = Val(row("SalesAccounting").ToString)
        chknointernet.Checked = (Val(row("NoInternetAccess").ToString) = 1)
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        For Each txt As TextBox In New TextBox() {txtlow, txthigh, txtsingle, txtminrental, txtgrace, txtpromo, txtsalesaccounting}
            If Not IsNumeric(txt.Text) Then
                MsgBox("Please enter a number.", MsgBoxStyle.Information, Me.Text)
                txt.SelectAll()
                txt.Focus()
                Exit Sub
            End If
        Next
        Dim promo As Double = If(CDbl(txtpromo.Text) = 0, 1000000, CDbl(txtpromo.Text))
        ' A changed promo keeps the one it replaces as the previous promo.
        If promo <> promoonrecord Then previouspromo = promoonrecord

        Dim myconn As New OleDbConnection(myconnectionstringtime)
        myconn.Open()
        Dim cmd As New OleDbCommand("Update SettingsRate Set LowRate = ?, HighRate = ?, SingleRate = ?, MinimumRental = ?, GracePeriod = ?, PromoName = ?, PreviousPromoIndex = ?, NoInternetAccess = ?, SalesAccounting = ?, ShopName = ? where ComputerName = 'Computer Timer'", myconn)
        cmd.Parameters.AddWithValue("@LowRate", CDbl(txtlow.Text))
        cmd.Parameters.AddWithValue("@HighRate", CDbl(txthigh.Text))
        cmd.Parameters.AddWithValue("@SingleRate", CDbl(txtsingle.Text))
        cmd.Parameters.AddWithValue("@MinimumRental", CDbl(txtminrental.Text))
        cmd.Parameters.AddWithValue("@GracePeriod", CDbl(txtgrace.Text))
        cmd.Parameters.AddWithValue("@PromoName", CStr(promo))
        cmd.Parameters.AddWithValue("@PreviousPromoIndex", previouspromo)
        cmd.Parameters.AddWithValue("@NoInternetAccess", If(chknointernet.Checked, 1, 0))
        cmd.Parameters.AddWithValue("@SalesAccounting", CDbl(txtsalesaccounting.Text))
        cmd.Parameters.AddWithValue("@ShopName", txtshopname.Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        saved = True

        If setupnetworkflag = 1 Then
            myconn.Close()
            Me.Close()
            Exit Sub
        End If

        MsgBox("Settings saved. Please restart this program.", MsgBoxStyle.Information, Me.Text)
        ' As formSettingsIP does before it ends the program: the password check's login row and
        ' the current login row get their log-out time.
        Dim logins() As Date = {timeloginpass, timelogin}
        Dim strlogins() As String = {strtimeloginpass, strtimelogin}
        For n As Integer = 0 To 1
            Dim cmdout As New OleDbCommand("Update Emplogin Set DateOut = ?,TimeOut = ? where (DateIn = ? and TimeIn = ?)", myconn)
            cmdout.Parameters.AddWithValue("@DateOut", CStr(Now))
            cmdout.Parameters.AddWithValue("@TimeOut", Now.ToShortTimeString)
            cmdout.Parameters.AddWithValue("@DateIn", CStr(logins(n)))
            cmdout.Parameters.AddWithValue("@TimeIn", strlogins(n))
            cmdout.ExecuteNonQuery()
            cmdout.Dispose()
        Next
        myconn.Close()
        Me.Close()
        End
    End Sub

    Private Sub FormSettingsRate_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If setuprateflag = 1 And Not saved Then
            End
        End If
    End Sub
End Class
