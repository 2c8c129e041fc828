Imports System.Data.OleDb

''' <summary>
''' Shop sales between two dates grouped by brand, which only the shop database's products hold:
''' quantity, base amount, discount, tax and total.
''' </summary>
Public Class SaleByBrand

    ''' <summary>
    ''' The search reads the text box, not the picker, so a date picked here and a date typed in by
    ''' hand both reach CDate the same way.
    ''' </summary>
    Private Sub dtpdatefrom_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpdatefrom.CloseUp
        txtdatefrom.Text = dtpdatefrom.Text
    End Sub

    Private Sub dtpdateto_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpdateto.CloseUp
        txtdateto.Text = dtpdateto.Text
    End Sub

    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        Try
            Dim dt As New DataTable
            ' Brand comes only from product, reached through saleproduct.prdid, and each line
            ' joins its invoice through saleproduct.sale. The summed columns are left unnamed.
            da = New OleDbDataAdapter("select product.brand,sum(saleproduct.itemqty),sum(saleproduct.itembaseamt),sum(saleproduct.itemdiscount),sum(saleproduct.itemtaxamt),sum(saleproduct.itemtotamt) from sale,saleproduct,product where sale.invoiceid=saleproduct.sale and saleproduct.prdid=product.prdid and sale.invoicedate>=? and sale.invoicedate<? group by product.brand order by product.brand", con)
            ' OleDb binds ? markers by position, so the from date must be added before the to
            ' date.
            da.SelectCommand.Parameters.Add("?", OleDbType.Date).Value = CDate(txtdatefrom.Text)
            ' The upper bound is exclusive and one day past the chosen date, so 31 January becomes
            ' < 1 February and bills at any hour on the 31st still count.
            da.SelectCommand.Parameters.Add("?", OleDbType.Date).Value = CDate(txtdateto.Text).AddDays(1)
            da.Fill(dt)
            FillGrid(dgvsales, dt)
            ' The count is of brands, one row per group, not of bills.
            lblcount.Text = dt.Rows.Count & " Records"
        Catch ex As Exception
            MsgBox(ex.Message, , "Search Error")
        End Try
    End Sub

    Private Sub cmdclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click
        txtdatefrom.Clear()
        txtdateto.Clear()
        dgvsales.Rows.Clear()
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        ExportGrid(dgvsales, "SalesByBrand")
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
