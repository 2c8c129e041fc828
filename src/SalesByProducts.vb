''' <summary>POS sales between two dates grouped by item, with the period's totals.</summary>
Public Class SalesByProducts

    ''' <summary>
    ''' The search reads this text box, so a typed date works as well as a picked one.
    ''' </summary>
    Private Sub dtpdatefrom_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpdatefrom.CloseUp
        txtdatefrom.Text = dtpdatefrom.Text
    End Sub

    Private Sub dtpdateto_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpdateto.CloseUp
        txtdateto.Text = dtpdateto.Text
    End Sub

    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        Try
            ' The key is both product id and item name, so one id saved under two names gives two
            ' rows. Dates go as yyyy-MM-dd text, and empty text throws in CDate.
            GroupSales(dgvsales, "saleproduct.prdid,saleproduct.item_name", Format(CDate(txtdatefrom.Text), "yyyy-MM-dd"), Format(CDate(txtdateto.Text), "yyyy-MM-dd"), lblcount, lblsubtotal, lbltaxtotal, lblgrandtotal)
        Catch ex As Exception
            MsgBox(ex.Message, , "Search Error")
        End Try
    End Sub

    ''' <summary>
    ''' After clearing, a search fails in CDate until both dates are set again.
    ''' </summary>
    Private Sub cmdclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click
        txtdatefrom.Clear()
        txtdateto.Clear()
        dgvsales.Rows.Clear()
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        ExportGrid(dgvsales, "SalesByProducts")
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
