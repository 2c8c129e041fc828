Imports System.Data.SQLite

''' <summary>
''' The bills that Sell Entry saved in the POS database, newest first, and the lines of the bill
''' clicked. The newest bill's lines show on opening, since Last Bill opens this form.
''' </summary>
Public Class SalesSummary

    Private Sub SalesSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim da As New SQLiteDataAdapter("select bill_id,payment_date,cust_name,cust_mobile,ordertype,sub_total,tax_total,discount_total,deliverycharge,grand_total from sale order by id desc", scon)
        da.Fill(dt)
        FillGrid(dgvsales, dt)
        lblcount.Text = dt.Rows.Count & " Records"
        If dt.Rows.Count > 0 Then ShowItems(0)
    End Sub

    Private Sub dgvsales_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvsales.CellClick
        If e.RowIndex >= 0 Then ShowItems(e.RowIndex)
    End Sub

    Private Sub ShowItems(ByVal row As Integer)
        Dim dt As New DataTable
        Dim da As New SQLiteDataAdapter("select prdid,item_name,item_qty,item_price,item_tax_ttl,item_ttl_price from saleproduct where sale=@sale order by id", scon)
        da.SelectCommand.Parameters.AddWithValue("@sale", dgvsales.Rows(row).Cells(0).Value)
        da.Fill(dt)
        FillGrid(dgvitems, dt)
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        ExportGrid(dgvsales, "SalesSummary")
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
