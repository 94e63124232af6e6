Imports System.Data.OleDb
''' <summary>
''' Customer information: pick a registered customer to see the sessions and the totals that a
''' station shows for that customer (hours at low, high and all rates, amounts before and after
''' the promo).
''' </summary>
Public Class FormCustInfo
    ''' <summary>
    ''' Points the Jet OLE DB provider at the interocu.dll file in the application's base directory,
    ''' opened with the password held in dbp.
    ''' </summary>
    Dim myconnectionstringcust As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interocu.dll;Jet OLEDB:Database Password=" & dbp

    Private Sub FormCustInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        ' Fill opens the closed connection for the query and closes it again afterwards.
        da.SelectCommand = New OleDbCommand("Select CustomerName from Passname order by CustomerName asc", New OleDbConnection(myconnectionstringcust))
        da.Fill(ds, "Passname")
        da.Dispose()
        cbxname.DisplayMember = "CustomerName"
        ' The combo box lists customers alphabetically and shows the CustomerName column.
        cbxname.DataSource = ds.Tables("Passname")
    End Sub

    Private Sub cbxname_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxname.SelectedIndexChanged
        Dim conn As New OleDbConnection(myconnectionstringcust)
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As New OleDbCommand("Select * from Customer where (CustomerName = ?) order by DateOut desc", conn)
        ' OleDb binds "?" placeholders by position, not by name.
        cmd.Parameters.AddWithValue("?", cbxname.Text)
        da.SelectCommand = cmd
        da.Fill(ds, "Customer")
        ' The list above includes rows with DeleteMark set, but these totals skip them. With no
        ' GROUP BY, the query always returns exactly one row.
        Dim cmdsum As New OleDbCommand("Select SUM(HoursAccumLowSingleRate) as TotalHoursLow, SUM(HoursAccumHighRate) as TotalHoursHigh, SUM(HoursAccumAllRate) as TotalHoursAll, SUM(GrossPCrental) as TotalAmountBeforePromo, SUM(NetPCrental) as TotalAmountAfterPromo from Customer where (CustomerName = ? and DeleteMark Is Null)", conn)
        cmdsum.Parameters.AddWithValue("?", cbxname.Text)
        ' The same adapter is reused, so the second Fill adds a separate "Totals" table to the
        ' same dataset.
        da.SelectCommand = cmdsum
        da.Fill(ds, "Totals")
        cmd.Dispose()
        cmdsum.Dispose()
        da.Dispose()

        DataGrid1.DataSource = ds.Tables("Customer")
        ' When no undeleted session matches, each SUM is DBNull, so ToString leaves the labels
        ' empty.
        Dim totals As DataRow = ds.Tables("Totals").Rows(0)
        lblhourslow.Text = totals("TotalHoursLow").ToString
        lblhourshigh.Text = totals("TotalHoursHigh").ToString
        lblhoursall.Text = totals("TotalHoursAll").ToString
        lblamountbefore.Text = totals("TotalAmountBeforePromo").ToString
        lblamountafter.Text = totals("TotalAmountAfterPromo").ToString
    End Sub
End Class
