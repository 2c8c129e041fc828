' Shows every openstock row with a positive closing balance in a grid, and exports a fuller stock
' sheet as an .xls file on the desktop. Both actions run the same query over the shared connection
' con with the shared command and reader variables. During export, each stock row drives two
' lookups by prdid, one for product details and one for purchase amounts, and both fill the same
' worksheet row. The workbook is saved and closed, and then opened again in a visible Excel
' window.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Public Class CurrentStock
    ''' <summary>
    ''' j holds the last grid row index, k the next worksheet row, and no the suffix used to make
    ''' the export file name unique.
    ''' </summary>
    Dim no, i, j, k, l As Integer
    Dim str, filename, deskpath As String
    Dim info As System.IO.FileInfo

    Private Sub CurrentStock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CreateStockData()
    End Sub

    Private Sub CreateStockData()
        dgvstockmanage.Rows.Clear()
        ' Starting at -1 makes an empty result show "0 Records". Otherwise j ends as the last row
        ' index, so three rows give j = 2 and the label "3 Records".
        j = -1
        com1 = New OleDbCommand("select * from openstock where closingbalance>0 order by id", con)
        dr1 = com1.ExecuteReader
        While dr1.Read = True
            j = dgvstockmanage.Rows.Add()
            dgvstockmanage.Rows(j).Cells(0).Value = dr1("prdid")
            dgvstockmanage.Rows(j).Cells(1).Value = dr1("itemname")
            ' FormatNumber with one decimal place shows a balance of 12 as "12.0".
            dgvstockmanage.Rows(j).Cells(2).Value = (FormatNumber(dr1("closingbalance").ToString, 1))
        End While
        ' The export reuses dr1 and con, so the reader must be closed once the grid is filled.
        dr1.Close()
        lblcount.Text = j + 1 & " Records"
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    Private Sub cmdexcel_Click(sender As Object, e As EventArgs) Handles cmdexcel.Click
        Dim xlapp As Excel.Application = Nothing
        Dim xlWorkBook As Excel.Workbook = Nothing
        Try
            Dim xlWorkSheet As Excel.Worksheet
            Dim misValue As Object = System.Reflection.Missing.Value

            no = 1
            ' Day and month are not zero-padded, so day 5 of month 3 gives "CurrentStock5-3-"
            ' followed by the year.
            filename = "CurrentStock" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year
            str = filename
            deskpath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            info = New IO.FileInfo(deskpath & "\" & filename & ".xls")
            ' str keeps the base name. If base.xls and base_1.xls already exist, the loop ends
            ' with filename set to base_2.
            Do While info.Exists = True
                filename = str & "_" & no
                no = no + 1
                info = New IO.FileInfo(deskpath & "\" & filename & ".xls")
            Loop
            filename = deskpath & "\" & filename & ".xls"

            xlapp = New Excel.ApplicationClass
            xlWorkBook = xlapp.Workbooks.Add(misValue)
            xlWorkSheet = xlWorkBook.Sheets("sheet1")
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

            ' Row 1 holds the headers, so data starts at row 2.
            k = 2
            com1 = New OleDbCommand("select * from openstock where closingbalance>0 order by id", con)
            dr1 = com1.ExecuteReader
            While dr1.Read = True
                xlWorkSheet.Range("A" & k).Value = dr1("prdid")
                com2 = New OleDbCommand("select * from product where prdid=? ", con)
                com2.Parameters.AddWithValue("@prdid", dr1("prdid").ToString)
                dr2 = com2.ExecuteReader
                ' If several product rows match, each one overwrites columns B–J, so the last one
                ' wins. If none match, those cells stay blank.
                While dr2.Read = True
                    xlWorkSheet.Range("B" & k).Value = dr2("productname")
                    xlWorkSheet.Range("C" & k).Value = dr2("hsncode")
                    xlWorkSheet.Range("D" & k).Value = dr2("itemname")
                    xlWorkSheet.Range("E" & k).Value = dr2("brand")
                    xlWorkSheet.Range("F" & k).Value = dr2("category")
                    xlWorkSheet.Range("G" & k).Value = dr2("subcategory")
                    xlWorkSheet.Range("H" & k).Value = dr2("size")
                    xlWorkSheet.Range("I" & k).Value = dr2("colour")
                    xlWorkSheet.Range("J" & k).Value = dr2("details")
                End While
                dr2.Close()
                com2 = New OleDbCommand("select * from purchaseproduct where prdid=? ", con)
                com2.Parameters.AddWithValue("@prdid", dr1("prdid").ToString)
                dr2 = com2.ExecuteReader
                ' The same overwrite rule applies here: the last matching purchase row decides
                ' columns K–O.
                While dr2.Read = True
                    xlWorkSheet.Range("K" & k).Value = dr2("itemprice")
                    xlWorkSheet.Range("L" & k).Value = dr2("saleamt")
                    xlWorkSheet.Range("M" & k).Value = dr2("puramt")
                    xlWorkSheet.Range("N" & k).Value = dr2("gstamt")
                    xlWorkSheet.Range("O" & k).Value = dr2("totalamt")
                End While
                dr2.Close()
                k = k + 1
            End While
            dr1.Close()
            Dim formatRange As Excel.Range
            formatRange = xlWorkSheet.Range("A1", "O1")
            formatRange.Font.Bold = True
            formatRange.Font.Size = 12
            ' After saving, this Excel instance is closed. A new visible instance then opens the
            ' saved file for the user.
            xlWorkSheet.SaveAs(filename)
            xlWorkBook.Close()
            xlapp.Quit()
            xlapp = New Excel.ApplicationClass
            xlapp.Visible = True
            xlWorkBook = xlapp.Workbooks.Open(filename)
            xlWorkSheet = xlWorkBook.Worksheets("Sheet1")
            xlWorkSheet.Activate()
        Catch ex As Exception
            ' Whatever readers and workbook exist are closed and Excel is quit, so a failed export
            ' does not leave them open. The error text is then shown.
            If dr2 IsNot Nothing Then dr2.Close()
            If dr1 IsNot Nothing Then dr1.Close()
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close()
            If xlapp IsNot Nothing Then xlapp.Quit()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Export Error")
        End Try
    End Sub


End Class
