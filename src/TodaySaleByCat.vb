' Shows today's sales totals per product category from the SQLite database and can export them to
' a spreadsheet on the desktop. On load, the form reads the currency label and builds two queries
' filtered on today's date string. CreateSalesGrid then fills the grid and the total labels from
' those queries, so the fields query, totquery and curstr must be set before it runs. The export
' reads back the grid cells and label texts rather than querying again, so the file matches what
' the form last displayed.
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions
Imports Excel = Microsoft.Office.Interop.Excel
Public Class TodaySaleByCat
    Dim query As String
    Dim curstr As String
    Dim datestr As String
    Dim totquery As String
    Dim no, i, j, k As Integer
    Dim str, filename, deskpath As String
    Dim info As System.IO.FileInfo

    Private Sub TodaySaleByCat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The date is compared as text against payment_date, so only rows stored in this same
            ' year-month-day form match.
            datestr = Format(Now(), "yyyy-MM-dd")
            lbltoday.Text = "Today : " & datestr
            'search default currency
            scom1 = New SQLite.SQLiteCommand("select currency from appsetting", scon)
            sdr1 = scom1.ExecuteReader
            ' If appsetting has no row, curstr stays Nothing and each amount gets only a leading
            ' space as its prefix.
            If sdr1.Read Then
                curstr = sdr1(0).ToString
            End If

            sdr1.Close()

            ' One row per category, with columns in order: price plus tax, price, tax total, and
            ' the sum of item_tax.
            query = "select saleproduct.categoryname,sum(saleproduct.item_ttl_price+saleproduct.item_tax_ttl),sum(saleproduct.item_ttl_price),sum(saleproduct.item_tax_ttl),sum(saleproduct.item_tax) from sale,saleproduct where sale.id=saleproduct.sale and  sale.payment_date='" & datestr & "' group by saleproduct.Categoryname  "
            ' Always yields one row, but each SUM is NULL when there were no sales on that date.
            totquery = "select sum(sub_total),sum(tax_total),sum(grand_total),sum(discount_total) from sale where payment_date='" & datestr & "' "
            CreateSalesGrid()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error in Load")
        End Try
    End Sub
    Private Sub CreateSalesGrid()
        Try
            ' Clearing first keeps a repeated call from appending duplicate rows.
            dgvsales.Rows.Clear()
            scom1 = New SQLite.SQLiteCommand(query, scon)
            sdr1 = scom1.ExecuteReader
            While sdr1.Read
                j = dgvsales.Rows.Add
                dgvsales.Rows(j).Cells(0).Value = sdr1("categoryname")
                ' With curstr "Rs" and a value of 1234.5, this shows "Rs 1,234.50" under
                ' comma-grouping regional settings.
                dgvsales.Rows(j).Cells(1).Value = curstr & " " & FormatNumber(sdr1(1), 2)
                dgvsales.Rows(j).Cells(2).Value = curstr & " " & FormatNumber(sdr1(2), 2)
                dgvsales.Rows(j).Cells(3).Value = curstr & " " & FormatNumber(sdr1(3), 2)
                dgvsales.Rows(j).Cells(4).Value = curstr & " " & FormatNumber(sdr1(4), 2)
            End While


            sdr1.Close()

            scom2 = New SQLite.SQLiteCommand(totquery, scon)
            sdr2 = scom2.ExecuteReader
            While sdr2.Read
                ' A NULL sum reads as DBNull, whose ToString is empty, so the label keeps its
                ' previous text instead of FormatNumber failing.
                If sdr2(0).ToString() <> "" Then
                    lblsubtotal.Text = FormatNumber(sdr2(0), 2)
                End If

                If sdr2(1).ToString() <> "" Then
                    lbltaxtotal.Text = FormatNumber(sdr2(1), 2)
                End If
                If sdr2(2).ToString() <> "" Then
                    lblgrandtotal.Text = FormatNumber(sdr2(2), 2)
                End If
                If sdr2(3).ToString() <> "" Then
                    lbldisctotal.Text = FormatNumber(sdr2(3), 2)
                End If
            End While


            sdr2.Close()

        Catch ex As Exception
            ' Closes whichever reader is still open so the shared connection is not left holding
            ' it.
            If sdr1 IsNot Nothing Then sdr1.Close()
            If sdr2 IsNot Nothing Then sdr2.Close()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Show Grid Error")
        End Try
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        ' Start Excel and get Application object.
        Dim oExcel As New Excel.Application
        Try

            no = 1
            ' The base name ends in day-month-year without zero padding.
            filename = "TodaySalesByCategories" & Microsoft.VisualBasic.Day(Now()) & "-" + (Month(Now()).ToString()) + "-" & Year(Now())
            str = filename
            deskpath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            ' On a name clash, the code tries base_1, then base_2, and so on until no such .xls
            ' file exists on the desktop.
            While info.Exists
                filename = str & "_" & no
                no = no + 1
                info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            End While
            filename = deskpath & "\" & filename & ".xls"

            ' Get a new workbook.
            Dim oBook As Excel.Workbook
            oBook = oExcel.Workbooks.Add

            ' Add table headers going cell by cell.
            Dim oSheet As Excel.Worksheet
            oSheet = oBook.Sheets("sheet1")

            ' Define range for columns.
            oSheet.Columns.ColumnWidth = 15

            oSheet.Range("A1").Value = "Category"
            oSheet.Range("B1").Value = "Grand Total"
            oSheet.Range("C1").Value = "Sub Total"
            oSheet.Range("D1").Value = "Tax Total"
            oSheet.Range("E1").Value = "Discount Total"

            Dim oRng As Excel.Range
            ' Row 1 holds the headers, so category rows start at row 2.
            k = 2

            For i = 0 To dgvsales.Rows.Count - 1
                oSheet.Range("A" & k).Value = dgvsales.Rows(i).Cells(0).Value
                oSheet.Range("B" & k).Value = dgvsales.Rows(i).Cells(1).Value
                oSheet.Range("C" & k).Value = dgvsales.Rows(i).Cells(2).Value
                oSheet.Range("D" & k).Value = dgvsales.Rows(i).Cells(3).Value
                oSheet.Range("E" & k).Value = dgvsales.Rows(i).Cells(4).Value
                k = k + 1
            Next

            ' Four total rows follow the category rows, with each value copied as the label's
            ' displayed text.
            oSheet.Range("A" & k).Value = "Sales Sub Total"
            oSheet.Range("B" & k).Value = lblsubtotal.Text
            k = k + 1
            oSheet.Range("A" & k).Value = "Sales Tax Total"
            oSheet.Range("B" & k).Value = lbltaxtotal.Text
            k = k + 1
            oSheet.Range("A" & k).Value = "Bill Discount Total"
            oSheet.Range("B" & k).Value = lbldisctotal.Text
            k = k + 1
            oSheet.Range("A" & k).Value = "Sales Grand Total"
            oSheet.Range("B" & k).Value = lblgrandtotal.Text

            oRng = oSheet.Range("A1", "G1")
            oRng.Font.Bold = True
            oRng.Font.Size = 12

            ' Save the workbook and quit Excel.
            oRng = oSheet.Range("A" & (k - 3), "B" & k)
            oRng.Font.Bold = True
            oRng.Font.Size = 12

            ' The workbook is saved and Excel quits; a new visible instance then reopens the saved
            ' file for the user.
            oSheet.SaveAs(filename)

            oBook.Close()
            oExcel.Quit()

            'open exported excel

            'Start Excel and open the workbook.
            oExcel = New Excel.Application

            oExcel.Visible = True
            oBook = oExcel.Workbooks.Open(filename)

            ' Reference first sheet.
            oSheet = oBook.Worksheets("Sheet1")
            oSheet.Activate()

        Catch ex As Exception
            ' Quits whichever Excel instance oExcel refers to when the error occurs, either the
            ' hidden one or the reopened one.
            oExcel.Quit()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Export Error")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
