Imports System.Data.OleDb

''' <summary>
''' Edits the shop sale GSellId that the Sell Report hands over: its payment mode, mobile and line
''' quantities. Each row's Tag holds its saleproduct id and the quantity it was loaded with.
''' </summary>
Public Class Sell_Entry_Edit

    Private Sub Sell_Entry_Edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowInvoice()
    End Sub

    ''' <summary>
    ''' Loads the sale GSellId into the text boxes and its lines into the grid, using the shared
    ''' com1 and dr1; each reader is closed before com1 is reused.
    ''' </summary>
    Private Sub ShowInvoice()
        com1 = New OleDbCommand("select * from sale where invoiceid=?", con)
        com1.Parameters.AddWithValue("@id", GSellId)
        dr1 = com1.ExecuteReader
        If dr1.Read Then
            txtinvid.Text = dr1("invoiceid").ToString
            txtdate.Text = dr1("invoicedate").ToString
            txtmode.Text = dr1("custname").ToString
            txtmobile.Text = dr1("custmobile").ToString
        End If
        dr1.Close()
        dgvitems.Rows.Clear()
        com1 = New OleDbCommand("select * from saleproduct where sale=? order by id", con)
        com1.Parameters.AddWithValue("@id", GSellId)
        dr1 = com1.ExecuteReader
        While dr1.Read
            Dim j = dgvitems.Rows.Add(dr1("prdid"), dr1("itemname"), dr1("itemqty"), dr1("itembaseamt"), dr1("itemdiscount"), dr1("itemtax"), dr1("itemtaxamt"), dr1("itemtotamt"))
            ' Tag(1) keeps the loaded quantity, which cmdsave_Click divides by to scale the
            ' amounts; Tag(0) is the saleproduct id that its update targets.
            dgvitems.Rows(j).Tag = New Object() {dr1("id"), dr1("itemqty")}
        End While
        dr1.Close()
    End Sub

    ''' <summary>
    ''' Scales each line's amounts to its new quantity, records each changed quantity as a stock
    ''' movement, and writes the lines and the invoice totals as their sums.
    ''' </summary>
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        ' This is empty when ShowInvoice found no sale for GSellId.
        If txtinvid.Text = "" Then Exit Sub
        Try
            Dim subtot, qtytot, disctot, taxtot, grandtot As Double
            For Each row As DataGridViewRow In dgvitems.Rows
                Dim oldqty As Double = row.Tag(1)
                ' Val gives 0 for text that is not a number, so such a line is saved with zero
                ' quantity and zero amounts.
                Dim qty As Double = Val(row.Cells(2).Value)
                ' For example, a line loaded with 2 and changed to 3 gives f = 1.5, so a base
                ' amount of 100 becomes 150. A line loaded with 0 keeps its amounts.
                Dim f As Double = If(oldqty = 0, 1, qty / oldqty)
                For c = 3 To 7
                    ' Column 5 holds the tax rate, which does not change with quantity; columns 3,
                    ' 4, 6 and 7 are amounts.
                    If c <> 5 Then row.Cells(c).Value = Math.Round(row.Cells(c).Value * f, 2)
                Next
                com1 = New OleDbCommand("update saleproduct set itemqty=?,itembaseamt=?,itemdiscount=?,itemtaxamt=?,itemtotamt=? where id=?", con)
                ' The values must stay in the order of the ? placeholders, because OleDb binds
                ' them by position.
                For Each v In New Object() {qty, row.Cells(3).Value, row.Cells(4).Value, row.Cells(6).Value, row.Cells(7).Value, row.Tag(0)}
                    com1.Parameters.AddWithValue("?", v)
                Next
                com1.ExecuteNonQuery()
                ' For example, a quantity cut from 5 to 3 returns 2 to stock as Plus. Raising it
                ' takes the difference out as Minus, and an unchanged quantity writes nothing.
                If qty < oldqty Then CreateLedgerEntry(row.Cells(0).Value, row.Cells(1).Value, oldqty - qty, "Sale--Edit", txtinvid.Text, "Plus")
                If qty > oldqty Then CreateLedgerEntry(row.Cells(0).Value, row.Cells(1).Value, qty - oldqty, "Sale--Edit", txtinvid.Text, "Minus")
                ' The invoice totals are sums of the rescaled cells, so they match the lines just
                ' written.
                subtot += row.Cells(3).Value
                qtytot += qty
                disctot += row.Cells(4).Value
                taxtot += row.Cells(6).Value
                grandtot += row.Cells(7).Value
            Next
            com1 = New OleDbCommand("update sale set custname=?,custmobile=?,sub_total=?,qty_total=?,discount_total=?,tax_total=?,grand_total=? where invoiceid=?", con)
            For Each v In New Object() {txtmode.Text, txtmobile.Text, subtot, qtytot, disctot, taxtot, grandtot, txtinvid.Text}
                com1.Parameters.AddWithValue("?", v)
            Next
            com1.ExecuteNonQuery()
            MsgBox("Invoice Saved", MsgBoxStyle.OkOnly, "Edit Sale")
            ' Reloading resets each Tag to the saved quantity, so a second save scales from that
            ' quantity rather than from the first load.
            ShowInvoice()
        Catch ex As Exception
            MsgBox(ex.Message, , "Save Error")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
