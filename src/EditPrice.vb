''' <summary>
''' Lets the user pick a category, lists that category's products (id, long name and retail price)
''' in a grid, and writes edited prices back to the product table. Loading the form fills the
''' category combo. Changing the selection looks up the category's id into the catid field, and
''' Showgrid then queries products by that id. Save walks the grid rows and issues one update per
''' row. The queries reuse the scom1 and sdr1 command and reader objects, so each reader is closed
''' before the next query runs.
''' </summary>
Public Class EditPrice
    Dim i, j As Integer
    Private Sub FillCategory()
        cmbcategory.Items.Clear()
        scom1 = New SQLite.SQLiteCommand("select category_name from category order by id", scon)
        sdr1 = scom1.ExecuteReader
        While sdr1.Read
            cmbcategory.Items.Add(sdr1(0))
        End While
        sdr1.Close()
    End Sub
    Dim catid As Integer
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
    Private Sub FindCategoryId(ByVal Catstr As String)
        scom5 = New SQLite.SQLiteCommand("select id from category where category_name=@catname ", scon)
        scom5.Parameters.AddWithValue("@catname", Catstr)
        sdr5 = scom5.ExecuteReader
        ' If no category matches the name, catid keeps its previous value, so the grid would list
        ' the previously chosen category's products.
        If sdr5.Read() Then
            catid = sdr5("id")
        End If
        sdr5.Close()
    End Sub
    Private Sub Showgrid()
        Try
            dgvitem.Rows.Clear()
            scom1 = New SQLite.SQLiteCommand("select id,prdlongname,prdretailprice from product where categoryType=@catid order by id", scon)
            scom1.Parameters.AddWithValue("@catid", catid)
            sdr1 = scom1.ExecuteReader
            While sdr1.Read
                j = dgvitem.Rows.Add
                dgvitem.Rows(j).Cells(0).Value = sdr1(0)
                dgvitem.Rows(j).Cells(1).Value = sdr1(1)
                dgvitem.Rows(j).Cells(2).Value = sdr1(2)
            End While
            sdr1.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Show Grid Error")
        End Try
    End Sub
    Private Sub EditPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCategory()
    End Sub

    Dim rtlprice As Double
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            ' Stops at Count - 2 to leave out the last row, which is the blank new-row placeholder
            ' when the grid allows adding rows. For example, three products give a Count of 4, and
            ' rows 0 to 2 are saved.
            For i = 0 To dgvitem.Rows.Count - 2
                rtlprice = dgvitem.Rows(i).Cells(2).Value
                scom1 = New SQLite.SQLiteCommand("update product set prdretailprice=@price where id=@id", scon)
                scom1.Parameters.AddWithValue("@price", rtlprice)
                scom1.Parameters.AddWithValue("@id", dgvitem.Rows(i).Cells(0).Value)
                scom1.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Save Error")
        End Try
    End Sub
    Private Sub cmbcategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcategory.SelectedIndexChanged
        Try
            ' Skips the lookup when the combo text is empty.
            If cmbcategory.Text <> "" Then
                FindCategoryId(cmbcategory.Text)
                Showgrid()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
