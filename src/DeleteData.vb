' Each button on this form empties one group of tables after a Yes/No prompt. Every handler
' follows the same path: it asks the question, then on Yes runs one or more DELETE statements with
' no WHERE filter, except the ledger ones, and then reports completion. All statements go through
' the shared com1 command on the shared con connection. They run in sequence with no transaction,
' so a failure part way leaves the earlier tables already emptied and skips the later ones. con
' must be open before any button is pressed, because ExecuteNonQuery throws on a closed
' connection.
Imports System.Data.OleDb

Public Class DeleteData

    Private Sub cmddelcust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelcust.Click
        Try
            Dim shw As DialogResult
            shw = MessageBox.Show("Are You Sure Want To Delete All Customers?", "Delete Customers", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If shw = DialogResult.Yes Then
                ' The customer, cashladger and custbalance tables are cleared in that order, each
                ' fully. If this first delete throws, the other two never run.
                com1 = New OleDbCommand("delete from customer", con)
                com1.ExecuteNonQuery()
                com1 = New OleDbCommand("delete from cashladger", con)
                com1.ExecuteNonQuery()
                com1 = New OleDbCommand("delete from custbalance", con)
                com1.ExecuteNonQuery()
                ' This is reached only when all three deletes finished without an exception.
                ' Choosing No skips straight past the If with no message.
                MsgBox("All Records Deleted", MsgBoxStyle.OkOnly, "Delete Complete")
            End If
        Catch ex As Exception
            ' Message and Source are joined with no separator between them. Any statement after
            ' the one that failed is never run, while statements before it stay applied.
            MsgBox(ex.Message + ex.Source, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        ' This closes only this form. com1 and con are left as they were.
        Me.Close()
    End Sub

    Private Sub cmddelvend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelvend.Click
        Try
            Dim shw As DialogResult
            shw = MessageBox.Show("Are You Sure Want To Delete All Vendors?", "Delete Vendors", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If shw = DialogResult.Yes Then
                ' Only the vendor table is touched here. No ledger rows are removed.
                com1 = New OleDbCommand("delete from vendor", con)
                com1.ExecuteNonQuery()
                MsgBox("All Records Deleted", MsgBoxStyle.OkOnly, "Delete Complete")
            End If
        Catch ex As Exception
            MsgBox(ex.Message + ex.Source, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Private Sub cmddelitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelitem.Click
        Try
            Dim shw As DialogResult
            shw = MessageBox.Show("Are You Sure Want To Delete All Items?", "Delete Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If shw = DialogResult.Yes Then
                ' Items live in the Product table. This handler removes rows from that table
                ' alone.
                com1 = New OleDbCommand("delete from Product", con)
                com1.ExecuteNonQuery()
                MsgBox("All Records Deleted", MsgBoxStyle.OkOnly, "Delete Complete")
            End If
        Catch ex As Exception
            MsgBox(ex.Message + ex.Source, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Private Sub cmddelpur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelpur.Click
        Try
            Dim shw As DialogResult
            shw = MessageBox.Show("Are You Sure Want To Delete All Purchase Orders?", "Delete Purchase Orders", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If shw = DialogResult.Yes Then
                ' Purchase headers go first, then their purchaseproduct lines, then the matching
                ' ledger rows. Ledger rows of every other type are kept.
                com1 = New OleDbCommand("delete from purchase", con)
                com1.ExecuteNonQuery()
                com1 = New OleDbCommand("delete from purchaseproduct", con)
                com1.ExecuteNonQuery()
                ' Equality match: a ladgertype of 'Purchase Return' would stay, whereas the sale
                ' handler below uses a prefix match.
                com1 = New OleDbCommand("delete from ladger where ladgertype='Purchase'", con)
                com1.ExecuteNonQuery()
                MsgBox("All Records Deleted", MsgBoxStyle.OkOnly, "Delete Complete")
            End If
        Catch ex As Exception
            MsgBox(ex.Message + ex.Source, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Private Sub cmddelsale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelsale.Click
        Try
            Dim shw As DialogResult
            shw = MessageBox.Show("Are You Sure Want To Delete All Sale Entries?", "Delete Sale Entries", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If shw = DialogResult.Yes Then
                com1 = New OleDbCommand("delete from sale", con)
                com1.ExecuteNonQuery()
                com1 = New OleDbCommand("delete from saleproduct", con)
                com1.ExecuteNonQuery()
                ' LIKE with % removes every type that begins with Sale. For example, both 'Sale'
                ' and 'SaleReturn' rows would go, unlike the exact 'Purchase' test above.
                com1 = New OleDbCommand("delete from ladger where ladgertype like 'Sale%'", con)
                com1.ExecuteNonQuery()
                MsgBox("All Records Deleted", MsgBoxStyle.OkOnly, "Delete Complete")
            End If
        Catch ex As Exception
            MsgBox(ex.Message + ex.Source, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Private Sub cmddelopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelopen.Click
        Try
            Dim shw As DialogResult
            shw = MessageBox.Show("Are You Sure Want To Delete All Open Stock?", "Delete Open Stock", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If shw = DialogResult.Yes Then
                ' Opening stock rows are removed together with the ledger rows whose type is
                ' exactly 'Opening'.
                com1 = New OleDbCommand("delete from openstock", con)
                com1.ExecuteNonQuery()
                com1 = New OleDbCommand("delete from ladger where ladgertype='Opening'", con)
                com1.ExecuteNonQuery()
                MsgBox("All Records Deleted", MsgBoxStyle.OkOnly, "Delete Complete")
            End If
        Catch ex As Exception
            MsgBox(ex.Message + ex.Source, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub


    Private Sub cmddelcategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelcategory.Click
        Try
            Dim shw As DialogResult
            shw = MessageBox.Show("Are You Sure Want To Category?", "Delete Category", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If shw = DialogResult.Yes Then
                ' Every category row is removed. Products are left untouched by this handler.
                com1 = New OleDbCommand("delete from category", con)
                com1.ExecuteNonQuery()
                MsgBox("All Records Deleted", MsgBoxStyle.OkOnly, "Delete Complete")
            End If
        Catch ex As Exception
            MsgBox(ex.Message + ex.Source, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' This runs the same prompt and the same two deletes as cmddelopen_Click, so either button
    ''' clears opening stock and its 'Opening' ledger rows.
    ''' </summary>
    Private Sub cmddeliteminv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddeliteminv.Click
        Try
            Dim shw As DialogResult
            shw = MessageBox.Show("Are You Sure Want To Delete All Open Stock?", "Delete Open Stock", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If shw = DialogResult.Yes Then
                ' openstock is cleared before the ledger, so a failure here leaves the ledger rows
                ' in place.
                com1 = New OleDbCommand("delete from openstock", con)
                com1.ExecuteNonQuery()
                com1 = New OleDbCommand("delete from ladger where ladgertype='Opening'", con)
                com1.ExecuteNonQuery()
                MsgBox("All Records Deleted", MsgBoxStyle.OkOnly, "Delete Complete")
            End If
        Catch ex As Exception
            MsgBox(ex.Message + ex.Source, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub
End Class
