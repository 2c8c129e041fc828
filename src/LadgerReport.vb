' Builds a per-item stock ledger for one date and can export it to an Excel file on the desktop.
' The date text box drives the search: the date picker copies its text there on close-up, and the
' search handler passes that text as the query parameter. The search walks every ledger row for
' the date and skips items already in the grid. For each new item it sums each movement type with
' a separate query and adds one grid row with a computed closing balance. The export reads only
' the grid, so it reflects the last search, and the shared connection scon must already be open
' before a search.
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports System.IO
Public Class LadgerReport
    ''' <summary>
    ''' Fields shared between handlers: i is the loop index in both search and export, j is the
    ''' index of the newly added grid row, and k is the current Excel row.
    ''' </summary>
    Dim itmcode, i, j, k As Integer
    Dim itmname As String
    ''' <summary>
    ''' Per-item totals, all reset before each ledger row is processed.
    ''' </summary>
    Dim openentry, openbal, closebal, saleqty, purqty, wastqty, adjplus, adjminus As Single
    Dim no As Integer
    ''' <summary>
    ''' str keeps the undecorated base file name so numbered suffixes are always appended to it, not
    ''' to an earlier suffixed name.
    ''' </summary>
    Dim str, filename, deskpath As String
    Dim info As FileInfo

    ''' <summary>
    ''' Resets only the date inputs; the grid keeps the last search result.
    ''' </summary>
    Private Sub cmdclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click
        txtdate.Clear()
        dtpdate.Text = Now.Date
    End Sub

    Private Sub LadgerReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtdate.Clear()
        dtpdate.Text = Now.Date
        dgvladger.Rows.Clear()

    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        Try
            dgvladger.Rows.Clear()
            ' Ordering by id means the first row seen for an item, the one with the lowest id,
            ' supplies propen_bal; later rows of the same item are skipped.
            scom1 = New SQLiteCommand("select * from ladger where ladger_date=@ladger_date order by id", scon)
            scom1.Parameters.AddWithValue("@ladger_date", txtdate.Text)
            sdr1 = scom1.ExecuteReader
            Do While sdr1.Read
                ' Without this reset, an item with no rows of some type would show the previous
                ' item's total for that type.
                openbal = 0 : openentry = 0 : adjminus = 0 : adjplus = 0 : wastqty = 0 : purqty = 0 : saleqty = 0 : closebal = 0
                itmcode = sdr1("ladgerpr_id") : itmname = sdr1("ladgerpr_name")
                openbal = sdr1("propen_bal")
                ' A linear scan of grid column 0 keeps one row per item code; GoTo NextRec moves
                ' straight on to the next reader row.
                For i = 0 To dgvladger.Rows.Count - 1
                    If dgvladger.Rows(i).Cells(0).Value = itmcode Then GoTo NextRec
                Next
                ' SUM over no matching rows yields NULL, which reads back as an empty string, so
                ' the check below leaves the total at zero.
                scom2 = New SQLiteCommand("select sum(qty_plus) from ladger where ladger_date=@ladger_date and ladger_type='Opening' and ladgerpr_id=" & itmcode, scon)
                scom2.Parameters.AddWithValue("@ladger_date", txtdate.Text)
                sdr2 = scom2.ExecuteReader
                If sdr2.Read Then
                    If sdr2.Item(0).ToString <> "" Then
                        openentry = sdr2.Item(0)
                    End If
                End If
                sdr2.Close()

                scom2 = New SQLiteCommand("select sum(qty_plus) from ladger where ladger_date=@ladger_date and ladger_type='Adjust' and ladgerpr_id=" & itmcode, scon)
                scom2.Parameters.AddWithValue("@ladger_date", txtdate.Text)
                sdr2 = scom2.ExecuteReader
                If sdr2.Read Then
                    If sdr2.Item(0).ToString <> "" Then
                        adjplus = sdr2.Item(0)
                    End If
                End If
                sdr2.Close()

                scom2 = New SQLiteCommand("select sum(qty_minus) from ladger where ladger_date=@ladger_date and ladger_type='Adjust' and ladgerpr_id=" & itmcode, scon)
                scom2.Parameters.AddWithValue("@ladger_date", txtdate.Text)
                sdr2 = scom2.ExecuteReader
                If sdr2.Read Then
                    If sdr2.Item(0).ToString <> "" Then
                        adjminus = sdr2.Item(0)
                    End If
                End If
                sdr2.Close()

                scom2 = New SQLiteCommand("select sum(qty_minus) from ladger where ladger_date=@ladger_date and ladger_type='Wastage' and ladgerpr_id=" & itmcode, scon)
                scom2.Parameters.AddWithValue("@ladger_date", txtdate.Text)
                sdr2 = scom2.ExecuteReader
                If sdr2.Read Then
                    If sdr2.Item(0).ToString <> "" Then
                        wastqty = sdr2.Item(0)
                    End If
                End If
                sdr2.Close()

                scom2 = New SQLiteCommand("select sum(qty_plus) from ladger where ladger_date=@ladger_date and ladger_type='Purchase' and ladgerpr_id=" & itmcode, scon)
                scom2.Parameters.AddWithValue("@ladger_date", txtdate.Text)
                sdr2 = scom2.ExecuteReader
                If sdr2.Read Then
                    If sdr2.Item(0).ToString <> "" Then
                        purqty = sdr2.Item(0)
                    End If
                End If
                sdr2.Close()

                scom2 = New SQLiteCommand("select sum(qty_minus) from ladger where ladger_date=@ladger_date and ladger_type='Sale' and ladgerpr_id=" & itmcode, scon)
                scom2.Parameters.AddWithValue("@ladger_date", txtdate.Text)
                sdr2 = scom2.ExecuteReader
                If sdr2.Read Then
                    If sdr2.Item(0).ToString <> "" Then
                        saleqty = sdr2.Item(0)
                    End If
                End If
                sdr2.Close()

                ' Inflows are added and outflows subtracted; for example, opening balance 10,
                ' opening entry 5, adjust plus 2, purchase 20, adjust minus 1, wastage 3 and sale
                ' 8 give 10+5+2+20-1-3-8 = 25.
                closebal = openbal + openentry + adjplus + purqty - adjminus - wastqty - saleqty
                ' Grid columns 0 to 9 hold code, name, opening entry, adjust plus, adjust minus,
                ' wastage, purchase, sale, opening balance and closing balance; the export maps
                ' them to columns A to J in the same order.
                j = dgvladger.Rows.Add()
                dgvladger.Rows(j).Cells(0).Value = itmcode
                dgvladger.Rows(j).Cells(1).Value = itmname
                dgvladger.Rows(j).Cells(2).Value = openentry
                dgvladger.Rows(j).Cells(3).Value = adjplus
                dgvladger.Rows(j).Cells(4).Value = adjminus
                dgvladger.Rows(j).Cells(5).Value = wastqty
                dgvladger.Rows(j).Cells(6).Value = purqty
                dgvladger.Rows(j).Cells(7).Value = saleqty
                dgvladger.Rows(j).Cells(8).Value = openbal
                dgvladger.Rows(j).Cells(9).Value = closebal
NextRec:
            Loop
            ' The outer reader is closed here only on success; the catch block closes both readers
            ' on failure.
            sdr1.Close()
        Catch ex As Exception
            If sdr2 IsNot Nothing Then sdr2.Close()
            If sdr1 IsNot Nothing Then sdr1.Close()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Search Error")
        End Try
    End Sub

    ''' <summary>
    ''' Only closing the drop-down copies the picker value, so changing it by keyboard alone leaves
    ''' the text box unchanged.
    ''' </summary>
    Private Sub dtpdate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpdate.CloseUp
        txtdate.Text = dtpdate.Text
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        ' Created before the Try so the catch block can quit this Excel instance when the export
        ' fails.
        Dim xlapp As New Microsoft.Office.Interop.Excel.Application
        Try
            no = 1
            ' Day and month are not zero-padded, so day 5 of month 3 gives LedgerReport5-3-
            ' followed by the year.
            filename = "LedgerReport" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year
            str = filename
            deskpath = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            info = New FileInfo(deskpath & "\" & filename & ".xls")
            ' If the base name already exists, the loop tries _1, then _2 and so on until it finds
            ' a free .xls name on the desktop.
            Do While (info.Exists = True)
                filename = str & "_" & no
                no = no + 1
                info = New FileInfo(deskpath & "\" & filename & ".xls")
            Loop
            filename = deskpath & "\" & filename & ".xls"
            Dim xlbook As Microsoft.Office.Interop.Excel.Workbook = xlapp.Workbooks.Add
            Dim xlsheet As Microsoft.Office.Interop.Excel.Worksheet = xlbook.Sheets("sheet1")
            xlsheet.Columns.ColumnWidth = 10
            xlsheet.Range("A1").Value = "Item Code"
            xlsheet.Range("B1").Value = "Item Name"
            xlsheet.Range("C1").Value = "Opening"
            xlsheet.Range("D1").Value = "Adjust Plus"
            xlsheet.Range("E1").Value = "Adjust Minus"
            xlsheet.Range("F1").Value = "Wastage"
            xlsheet.Range("G1").Value = "Purchase"
            xlsheet.Range("H1").Value = "Sale"
            xlsheet.Range("I1").Value = "Opening Bal"
            xlsheet.Range("J1").Value = "Closing Bal"
            ' Data starts on row 2 because row 1 holds the headers.
            k = 2
            For i = 0 To dgvladger.Rows.Count - 1
                xlsheet.Range("A" & k).Value = dgvladger.Rows(i).Cells(0).Value
                xlsheet.Range("B" & k).Value = dgvladger.Rows(i).Cells(1).Value
                xlsheet.Range("C" & k).Value = dgvladger.Rows(i).Cells(2).Value
                xlsheet.Range("D" & k).Value = dgvladger.Rows(i).Cells(3).Value
                xlsheet.Range("E" & k).Value = dgvladger.Rows(i).Cells(4).Value
                xlsheet.Range("F" & k).Value = dgvladger.Rows(i).Cells(5).Value
                xlsheet.Range("G" & k).Value = dgvladger.Rows(i).Cells(6).Value
                xlsheet.Range("H" & k).Value = dgvladger.Rows(i).Cells(7).Value
                xlsheet.Range("I" & k).Value = dgvladger.Rows(i).Cells(8).Value
                xlsheet.Range("J" & k).Value = dgvladger.Rows(i).Cells(9).Value
                k = k + 1
            Next
            Dim rangfont As Microsoft.Office.Interop.Excel.Range
            rangfont = xlsheet.Range("A1", "J1")
            rangfont.Font.Bold = True
            rangfont.Font.Size = 12
            ' The workbook is saved and Excel is closed, then a new visible instance reopens the
            ' saved file so the user sees the result.
            xlsheet.SaveAs(filename)
            xlbook.Close()
            xlapp.Quit()
            xlapp = New Microsoft.Office.Interop.Excel.Application
            xlapp.Visible = True
            xlbook = xlapp.Workbooks.Open(filename)
            xlsheet = xlbook.Worksheets("Sheet1")
            xlsheet.Activate()
        Catch ex As Exception
            ' Quits only the instance held at the time of the error, which is the reopened one if
            ' the failure happens after the save.
            xlapp.Quit()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Export Error")
        End Try

    End Sub
End Class
