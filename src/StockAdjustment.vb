' Shows every opening-stock row in a grid and, for a clicked item, its ledger in a pop-up panel,
' with two Excel exports written to the desktop. A click in the grid's fourth column stores the
' item's code and name in form fields, and both the ledger view and the ledger export read that
' stored code. So the ledger export reflects the last item clicked, and it queries with no code
' until a click has happened. All queries go through the connection con and reuse the shared
' command and reader variables com1/dr1 and com2/dr2.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.IO

Public Class StockAdjustment

    ''' <summary>
    ''' no counts filename suffixes, j holds the row index just added to a grid, and k is the next
    ''' worksheet row to write.
    ''' </summary>
    Dim no, i, j, k, l As Integer
    ''' <summary>
    ''' str keeps the undecorated base filename so each retry appends one suffix to it; building
    ''' from filename instead would chain suffixes such as base_1_2.
    ''' </summary>
    Dim str, filename As String
    Dim deskpath As String
    Dim info As FileInfo
    ''' <summary>
    ''' Set together with itm_code on a ledger click and kept after the panel closes.
    ''' </summary>
    Dim itm_name As String
    Dim itm_code As String

    ''' <summary>
    ''' Both panels start hidden, so the form opens showing only the stock grid.
    ''' </summary>
    Private Sub StockAdjustment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Panel1.Hide()
        Panel3.Hide()
        CreateStockData()
    End Sub

    Private Sub CreateStockData()
        ' Clearing first lets the method be called again without duplicating rows.
        dgvstockmanage.Rows.Clear()
        j = -1
        com1 = New OleDbCommand("select * from openstock order by id", con)
        dr1 = com1.ExecuteReader
        While (dr1.Read = True)
            j = dgvstockmanage.Rows.Add
            dgvstockmanage.Rows(j).Cells(0).Value = dr1.Item("prdid")
            dgvstockmanage.Rows(j).Cells(1).Value = dr1.Item("itemname")
            ' One decimal place, so a balance of 12 shows as 12.0.
            dgvstockmanage.Rows(j).Cells(2).Value = FormatNumber(dr1.Item("closingbalance").ToString, 1)
        End While
        dr1.Close()
        ' The count is the last added row index plus one. For example, three rows leave j at 2, so
        ' the label shows "3 Records"; no rows leave j at -1.
        lblcount.Text = (j + 1) & " Records"
    End Sub


    Private Sub cmdclose_Click(sender As Object, e As EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    Private Sub dgvstockmanage_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvstockmanage.CellClick
        Try
            ' Only the fourth column (index 3) opens the ledger. A header click gives RowIndex -1,
            ' which throws in Rows(-1), and the empty Catch ignores it.
            If e.ColumnIndex = 3 Then
                ' This stored code is also what cmdp3export_Click exports, so the ledger panel and
                ' its export stay on the same item.
                itm_code = dgvstockmanage.Rows(e.RowIndex).Cells(0).Value
                itm_name = dgvstockmanage.Rows(e.RowIndex).Cells(1).Value
                lblp3item.Text = itm_code
                CreateLedgerData()
                Panel3.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CreateLedgerData()
        Try
            dgvladger.Rows.Clear()
            ' OleDb binds ? placeholders by position, so the parameter name added below has no
            ' effect on matching.
            com1 = New OleDbCommand("select * from ladger where LadgerPrdId=? order by id", con)
            com1.Parameters.AddWithValue("@prdid", itm_code)
            dr1 = com1.ExecuteReader
            While (dr1.Read = True)
                ' Reuses the form field j, which CreateStockData resets to -1 before its own use.
                j = dgvladger.Rows.Add
                dgvladger.Rows(j).Cells(0).Value = dr1.Item("ladgerdate")
                dgvladger.Rows(j).Cells(1).Value = dr1.Item("ladgertype")
                dgvladger.Rows(j).Cells(2).Value = dr1.Item("SalePurAuto")
                dgvladger.Rows(j).Cells(3).Value = FormatNumber(dr1.Item("openingbal"), 1)

                dgvladger.Rows(j).Cells(4).Value = FormatNumber(dr1.Item("qtyplus"), 1)
                dgvladger.Rows(j).Cells(5).Value = FormatNumber(dr1.Item("qtyminus"), 1)
                dgvladger.Rows(j).Cells(6).Value = FormatNumber(dr1.Item("closingbal"), 1)

            End While
            dr1.Close()
        Catch ex As Exception
            ' A failure partway through reading leaves the reader open, so it is closed here
            ' before the message appears.
            If dr1 IsNot Nothing Then dr1.Close()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Ledger Error")
        End Try
    End Sub

    Private Sub cmdpcancel_Click(sender As Object, e As EventArgs) Handles cmdpcancel.Click
        Panel1.Hide()
    End Sub
    Private Sub cmdp3close_Click(sender As Object, e As EventArgs) Handles cmdp3close.Click
        Panel3.Hide()
    End Sub

    Private Sub cmdp3export_Click(sender As Object, e As EventArgs) Handles cmdp3export.Click
        Try
            no = 1
            ' Base name built from day, month and year with no zero padding; the loop below adds
            ' _1, _2 and so on while a file of that name already exists on the desktop.
            filename = "Ledger" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year

            str = filename
            deskpath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            ' Trace: if the base file exists, filename becomes base_1 and no becomes 2; if base_1
            ' also exists, base_2 is tried next.
            While (info.Exists = True)
                filename = str & "_" & no
                no = no + 1
                info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            End While
            filename = deskpath & "\" & filename & ".xls"
            Dim xlApp As New Excel.Application
            Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Add(System.Reflection.Missing.Value)
            ' Sheet lookup by name is case-insensitive, so "sheet1" finds the new workbook's first
            ' sheet.
            Dim xlWorkSheet As Excel.Worksheet = xlWorkBook.Sheets("sheet1")

            ' Sets one width for every column of the sheet.
            xlWorkSheet.Columns.ColumnWidth = 20
            xlWorkSheet.Range("A1").Value = "Date"
            xlWorkSheet.Range("B1").Value = "Type"
            xlWorkSheet.Range("C1").Value = "Sale/Pur No"
            xlWorkSheet.Range("D1").Value = "Opening Bal"
            xlWorkSheet.Range("E1").Value = "Qty Plus"
            xlWorkSheet.Range("F1").Value = "Qty Minus"
            xlWorkSheet.Range("G1").Value = "Closing Bal"

            ' Data starts on row 2 below the header row, so the third ledger record lands on row
            ' 4.
            k = 2
            com1 = New OleDbCommand("select * from ladger where ladgerprdid=? order by id", con)
            com1.Parameters.AddWithValue("@prdid", itm_code)
            dr1 = com1.ExecuteReader
            While (dr1.Read = True)

                xlWorkSheet.Range("A" & k).Value = dr1.Item("ladgerdate")
                xlWorkSheet.Range("B" & k).Value = dr1.Item("ladgertype")
                xlWorkSheet.Range("C" & k).Value = dr1.Item("SalePurAuto")
                xlWorkSheet.Range("D" & k).Value = dr1.Item("openingbal")
                xlWorkSheet.Range("E" & k).Value = dr1.Item("qtyplus")
                xlWorkSheet.Range("F" & k).Value = dr1.Item("Qtyminus")
                xlWorkSheet.Range("G" & k).Value = dr1.Item("closingbal")
                k = k + 1

            End While
            dr1.Close()
            Dim Title = xlWorkSheet.Range("A1", "G1")
            Title.Font.Bold = True
            Title.Font.Size = 12

            ' The workbook is saved from a hidden Excel instance, which is then shut down. A
            ' second, visible instance reopens the saved file so the user sees it.
            xlWorkSheet.SaveAs(filename)
            xlWorkBook.Close()
            xlApp.Quit()
            xlApp = New Excel.Application
            xlApp.Visible = True

            xlWorkBook = xlApp.Workbooks.Open(filename)
            xlWorkSheet = xlWorkBook.Worksheets("Sheet1")
            xlWorkSheet.Activate()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdexcel_Click(sender As Object, e As EventArgs) Handles cmdexcel.Click
        Try
            no = 1
            ' Uses the same unique-desktop-filename scheme as the ledger export, with a different
            ' base name.
            filename = "StockLadger" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year

            str = filename
            deskpath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            While (info.Exists = True)
                filename = str & "_" & no
                no = no + 1
                info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            End While
            filename = deskpath & "\" & filename & ".xls"
            Dim xlApp As New Excel.Application
            Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Add(System.Reflection.Missing.Value)
            Dim xlWorkSheet As Excel.Worksheet = xlWorkBook.Sheets("sheet1")

            xlWorkSheet.Columns.ColumnWidth = 12
            xlWorkSheet.Range("A1").Value = "Item Code"
            xlWorkSheet.Range("B1").Value = "Product Name"
            xlWorkSheet.Range("C1").Value = "HSNCode"
            xlWorkSheet.Range("D1").Value = "Item Name"
            xlWorkSheet.Range("E1").Value = "Brand"
            xlWorkSheet.Range("F1").Value = "Category"
            xlWorkSheet.Range("G1").Value = "Sub Category"
            xlWorkSheet.Range("H1").Value = "Size"
            xlWorkSheet.Range("I1").Value = "Colour"
            xlWorkSheet.Range("J1").Value = "Details"
            xlWorkSheet.Range("K1").Value = "Price"
            xlWorkSheet.Range("L1").Value = "SaleAmount"
            xlWorkSheet.Range("M1").Value = "PurchaseAmount"
            xlWorkSheet.Range("N1").Value = "GSTAmount"
            xlWorkSheet.Range("O1").Value = "Total"

            k = 2
            ' Only items with a positive closing balance are exported, so this sheet can have
            ' fewer rows than the on-screen grid.
            com1 = New OleDbCommand("select * from openstock where closingbalance>0 order by id", con)
            dr1 = com1.ExecuteReader
            While (dr1.Read = True)

                ' Column A comes from openstock, columns B to J from product and columns K to O
                ' from purchaseproduct, all keyed by the same prdid.
                xlWorkSheet.Range("A" & k).Value = dr1.Item("prdid")


                com2 = New OleDbCommand("select * from product where prdid=? ", con)
                com2.Parameters.AddWithValue("@prdid", dr1.Item("prdid"))
                dr2 = com2.ExecuteReader
                ' If several product rows match, each writes the same cells, so the last one read
                ' remains. If none match, B to J stay blank.
                While (dr2.Read = True)
                    xlWorkSheet.Range("B" & k).Value = dr2.Item("productname")
                    xlWorkSheet.Range("C" & k).Value = dr2.Item("hsncode")
                    xlWorkSheet.Range("D" & k).Value = dr2.Item("itemname")
                    xlWorkSheet.Range("E" & k).Value = dr2.Item("brand")
                    xlWorkSheet.Range("F" & k).Value = dr2.Item("category")
                    xlWorkSheet.Range("G" & k).Value = dr2.Item("subcategory")
                    xlWorkSheet.Range("H" & k).Value = dr2.Item("size")
                    xlWorkSheet.Range("I" & k).Value = dr2.Item("colour")
                    xlWorkSheet.Range("J" & k).Value = dr2.Item("details")
                End While
                dr2.Close()

                com2 = New OleDbCommand("select * from purchaseproduct where prdid=? ", con)
                com2.Parameters.AddWithValue("@prdid", dr1.Item("prdid"))
                dr2 = com2.ExecuteReader
                ' Same last-row-wins rule for purchase rows, leaving K to O blank when the item
                ' has no purchase record.
                While (dr2.Read = True)
                    xlWorkSheet.Range("K" & k).Value = dr2.Item("itemprice")
                    xlWorkSheet.Range("L" & k).Value = dr2.Item("saleamt")
                    xlWorkSheet.Range("M" & k).Value = dr2.Item("puramt")
                    xlWorkSheet.Range("N" & k).Value = dr2.Item("gstamt")
                    xlWorkSheet.Range("O" & k).Value = dr2.Item("totalamt")
                End While
                dr2.Close()

                ' k advances once per stock row whatever the inner queries return, so each item
                ' occupies exactly one sheet row.
                k = k + 1

            End While
            dr1.Close()
            Dim Title = xlWorkSheet.Range("A1", "O1")
            Title.Font.Bold = True
            Title.Font.Size = 12

            ' Same save, quit and reopen-visibly sequence as the ledger export.
            xlWorkSheet.SaveAs(filename)
            xlWorkBook.Close()
            xlApp.Quit()
            xlApp = New Excel.Application
            xlApp.Visible = True

            xlWorkBook = xlApp.Workbooks.Open(filename)
            xlWorkSheet = xlWorkBook.Worksheets("Sheet1")
            xlWorkSheet.Activate()
        Catch ex As Exception

        End Try
    End Sub

End Class
