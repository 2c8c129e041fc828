Imports System.Data.SQLite

Public Class ItemSequence

    Dim j As Integer
    Dim pos As Integer
    Dim myseq As Integer

    ''' <summary>
    ''' Fills the grid on form load; any failure is shown with the full exception text instead of
    ''' stopping the form.
    ''' </summary>
    Private Sub ItemSequence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Showgrid()
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace & ex.ToString, MsgBoxStyle.OkOnly, "Error in Load")
        End Try
    End Sub
    ''' <summary>
    ''' Clears and reloads the grid in seqid order, so that row index i holds seqid i+1 when seqids
    ''' run 1..n without gaps; the move handlers rely on this.
    ''' </summary>
    Private Sub Showgrid()
        Try

            dgvitem.Rows.Clear()
            ' The inner join drops products whose categoryType matches no category id.
            scom1 = New SQLiteCommand("select product.seqid,product.id,product.prdshortname,product.prdlongname,product.prdretailprice,category.category_name,product.base as Base from product,category where product.categoryType=category.id order by product.seqid", scon)
            sdr1 = scom1.ExecuteReader
            While sdr1.Read
                j = dgvitem.Rows.Add()
                ' Cell 0 keeps the seqid, which the click handler reads back into myseq.
                dgvitem.Rows(j).Cells(0).Value = sdr1(0)
                dgvitem.Rows(j).Cells(1).Value = sdr1(1)
                dgvitem.Rows(j).Cells(2).Value = sdr1(2)
                dgvitem.Rows(j).Cells(3).Value = sdr1(3)
                dgvitem.Rows(j).Cells(4).Value = sdr1(4)
                dgvitem.Rows(j).Cells(5).Value = sdr1(5)
                dgvitem.Rows(j).Cells(6).Value = sdr1(6)
            End While
            sdr1.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Show Grid Error")
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected product with the one above, using 0 as a parking value so the second
    ''' update matches a single row; e.g. myseq=5 gives 4→0, 5→4, 0→5.
    ''' </summary>
    Private Sub cmdup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdup.Click
        Try
            'up
            scom1 = New SQLiteCommand("update product set seqid=0  where seqid=" & myseq - 1, scon)
            ' With no product above, nothing is swapped.
            If scom1.ExecuteNonQuery() = 0 Then Exit Sub
            ' This relies on no product holding seqid 0 before the swap.
            scom1 = New SQLiteCommand("update product set seqid=" & myseq - 1 & "  where seqid=" & myseq, scon)
            scom1.ExecuteNonQuery()
            scom1 = New SQLiteCommand("update product set seqid=" & myseq & "  where seqid=0", scon)
            scom1.ExecuteNonQuery()
            Showgrid()
            ' The moved product's row is index myseq-2; myseq is then lowered so repeated clicks
            ' keep moving the same product.
            dgvitem.FirstDisplayedScrollingRowIndex = myseq
            dgvitem.Rows(myseq - 2).Selected = True
            myseq = myseq - 1
            dgvitem.FirstDisplayedCell = dgvitem.Rows(myseq - 2).Cells(0)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgvitem_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvitem.CellClick
        Try
            ' Remembers the clicked row's seqid; the up and down buttons act on it, so a row must
            ' be clicked first.
            pos = dgvitem.CurrentRow.Index
            myseq = dgvitem.Rows(pos).Cells(0).Value

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmddown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddown.Click
        Try
            ' Same swap through 0, with the next seqid instead; the last product stays last.
            scom1 = New SQLiteCommand("update product set seqid=0  where seqid=" & myseq + 1, scon)
            If scom1.ExecuteNonQuery() = 0 Then Exit Sub
            scom1 = New SQLiteCommand("update product set seqid=" & myseq + 1 & "  where seqid=" & myseq, scon)
            scom1.ExecuteNonQuery()
            scom1 = New SQLiteCommand("update product set seqid=" & myseq & "  where seqid=0", scon)
            scom1.ExecuteNonQuery()
            Showgrid()
            dgvitem.FirstDisplayedScrollingRowIndex = myseq
            ' Row index myseq holds seqid myseq+1, the moved product after a swap of 5 and 6.
            dgvitem.Rows(myseq).Selected = True
            myseq = myseq + 1
            dgvitem.FirstDisplayedCell = dgvitem.Rows(myseq - 2).Cells(0)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
