' Shows a window listing purchases and their line items from an OLE DB database, lets the user
' filter purchases by vendor, item name or item code, and exports the listed purchases to an Excel
' workbook. On load, three autocomplete lists are filled, both grids are filled, and the total
' quantity over all purchases is shown. The query field holds the SQL for the purchase grid: a
' search rewrites it and ShowGrid reruns it, storing the row count in tot. Clicking a purchase row
' narrows the item grid to that purchase. Export collects the listed ids, queries both tables
' again for them, writes one sheet each and saves to a free name on the desktop.
Imports System.Data.OleDb
Public Class PurchaseDisplay
    ''' <summary>
    ''' The three collections back the vendor, item name and item code text boxes, and each is
    ''' filled once on load.
    ''' </summary>
    Dim dc1 As New AutoCompleteStringCollection()
    Dim dc2 As New AutoCompleteStringCollection()
    Dim dc3 As New AutoCompleteStringCollection()

    ''' <summary>
    ''' Runs one query over product and adds each item name, in name order, to the given collection;
    ''' it appends and does not clear what the collection already holds.
    ''' </summary>
    Public Sub FillItemName(ByVal dc As AutoCompleteStringCollection)
        Dim ds As New DataSet
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("select itemname from product order by itemname", con)
        da.Fill(ds)
        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            dc.Add(dr(0).ToString())
        Next dr
    End Sub

    ''' <summary>
    ''' Same pattern as FillItemName, but with product ids turned to text by ToString so they can
    ''' serve as autocomplete strings.
    ''' </summary>
    Public Sub FillItemCode(ByVal dc As AutoCompleteStringCollection)
        Dim ds As New DataSet
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("select prdid from product order by prdid", con)
        da.Fill(ds)
        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            dc.Add(dr(0).ToString())
        Next dr
    End Sub

    Public Sub FillVendor(ByVal dc As AutoCompleteStringCollection)
        Dim ds As New DataSet
        ' Vendor suggestions come from names already used on purchases, with distinct removing
        ' repeats.
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("select distinct(vendorname) from purchase order by vendorname", con)
        da.Fill(ds)
        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            dc.Add(dr(0).ToString())
        Next dr
    End Sub

    ''' <summary>
    ''' da and da1 hold the adapters last used for the purchase and item grids; pos and myid hold
    ''' the clicked row and its first-column value.
    ''' </summary>
    Dim da, da1 As OleDbDataAdapter
    Dim query As String
    Dim totqty, pos, myid As Integer
    Private Sub PurchaseDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FillVendor(dc1)
        txtvendname.AutoCompleteCustomSource = dc1
        Call FillItemName(dc2)
        txtitemname.AutoCompleteCustomSource = dc2
        Call FillItemCode(dc3)
        txtitemcode.AutoCompleteCustomSource = dc3
        ' query is kept in a field so that a search can replace it; the export reads the
        ' purchases whose ids the grid last showed.
        query = "select * from purchase order by id"
        ShowGrid()
        ShowProductGrid()

        com1 = New OleDbCommand("select Sum(qtytotal) from purchase", con)
        ' With no purchases, Sum yields null, which ExecuteScalar returns as DBNull; its ToString
        ' is empty and Val of that is 0, so the label shows 0.
        totqty = Val(com1.ExecuteScalar.ToString)
        lblqtytotal.Text = totqty
    End Sub

    Private Sub ShowGrid()
        Try
            Dim dt As New DataTable
            ' The adapter is built from the query field each time, so whatever SQL the load or the
            ' last search stored decides what the grid shows.
            da = New OleDbDataAdapter(query, con)
            da.Fill(dt)
            lblcount.Text = dt.Rows.Count & " Records"
            ' An empty grid is disabled so it takes no clicks.
            dgpurchase.Enabled = dt.Rows.Count > 0
            dgpurchase.DataSource = dt
            ' tot is the row count FindSearchEntries loops over; it is set only when the fill
            ' succeeds, so after an error it keeps the previous count.
            tot = dt.Rows.Count
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Show Grid Error")
        End Try
    End Sub

    Private Sub ShowProductGrid()
        Try
            Dim dt As New DataTable
            ' Shows every purchase line on load; dgpurchase_Click later replaces this with the
            ' lines of one purchase.
            da1 = New OleDbDataAdapter("Select * from purchaseproduct order by id", con)
            da1.Fill(dt)
            lblcount1.Text = dt.Rows.Count & " Records"
            dgpurchaseproduct.Enabled = dt.Rows.Count > 0
            dgpurchaseproduct.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Show Grid Error")
        End Try
    End Sub

    Private Sub cmdclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click
        txtvendname.Clear()
        txtitemname.Clear()
        txtitemcode.Clear()
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Close()
    End Sub

    Private Sub dgpurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgpurchase.Click
        Try
            Dim dt As New DataTable
            ' The first cell of the current row is used as the purchase key, e.g. a first cell of
            ' 12 loads lines where purchase=12; any error here is caught and leaves the item grid
            ' as it was.
            pos = dgpurchase.CurrentRowIndex
            myid = dgpurchase.Item(pos, 0)
            da = New OleDbDataAdapter("Select * from purchaseproduct where purchase=" & myid, con)
            da.Fill(dt)
            dgpurchaseproduct.Enabled = dt.Rows.Count > 0
            dgpurchaseproduct.DataSource = dt
            dgpurchaseproduct.Visible = True
            lblcount1.Text = dt.Rows.Count & " Records"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        Try
            ' Joins purchase to its lines and to vendor; distinct keeps a purchase with several
            ' matching lines to one row, and its first column is the purchase id that the export
            ' reads.
            query = "select distinct(purchase.id) as PurchaseId,purchase.PurInvoiceId as InvoiceNo,purchase.PurInvoiceDate as PurchaseDate,purchase.VendorName as VendorName,purchase.pgrand_total as PurchaseTotal from purchase,purchaseproduct,vendor where purchase.id=purchaseproduct.purchase and purchase.vendor=vendor.id "
            If txtvendname.Text <> "" Then
                ' Each non-empty box adds one AND condition, so all filled boxes must match;
                ' single quotes are doubled so the text stays inside the SQL literal, e.g. A'B
                ' becomes 'A''B'.
                query &= " and vendor.vend_namenew ='" & Replace(txtvendname.Text, "'", "''") & "' "
            End If
            If txtitemname.Text <> "" Then
                query &= " and purchaseproduct.pitem_name ='" & Replace(txtitemname.Text, "'", "''") & "' "
            End If
            If txtitemcode.Text <> "" Then
                query &= " and purchaseproduct.pitmid ='" & Replace(txtitemcode.Text, "'", "''") & "' "
            End If
            ' With all boxes empty only the join remains, so every purchase that has at least one
            ' line and a matching vendor is listed.
            ShowGrid()
        Catch ex As Exception

        End Try
    End Sub
    Dim tot, no, i, j, k As Integer
    Dim str, filename, deskpath, subquery, searchstr As String
    Private Sub FindSearchEntries()
        Try
            searchstr = ""
            ' Moves the grid's current row through each of tot rows and reads its first cell,
            ' building a comma-separated id list; ids 4, 7 and 9 give "4,7,9,0". The loop leaves
            ' the last row selected.
            For i As Integer = 0 To tot - 1
                dgpurchase.CurrentRowIndex = i
                searchstr = searchstr & dgpurchase.Item(dgpurchase.CurrentRowIndex, 0) & ","
            Next i
            ' The trailing 0 ends the list after the last comma and makes an empty grid give "0",
            ' so the IN clause built from it is well formed.
            searchstr += "0"
        Catch ex As Exception
        End Try
    End Sub

    Dim info As System.IO.FileInfo
    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        Dim xlApp As New Microsoft.Office.Interop.Excel.ApplicationClass
        Try
            'Export to Excel
            no = 1
            ' The base name is Purchase_ followed by day-month-year without zero padding.
            filename = "Purchase_" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year
            str = filename
            deskpath = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            ' If the base file exists, Purchase_..._1 is tried and no becomes 2, then _2, until a
            ' free name is found; no restarts at 1 on each export.
            While (info.Exists)
                filename = str & "_" & no
                no = no + 1
                info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            End While
            filename = deskpath & "\" & filename & ".xls"

            'OPEN EXCEL
            Dim missValue As Object = System.Reflection.Missing.Value
            ' Missing.Value fills the optional template argument, so Excel creates a default
            ' workbook whose first sheet is then taken by the name sheet1.
            Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add(missValue)
            Dim xlWorkSheet1 As Microsoft.Office.Interop.Excel.Worksheet = xlWorkBook.Sheets("sheet1")

            xlWorkSheet1.Columns.ColumnWidth = 10

            xlWorkSheet1.Range("A1").Value = "Pur ID"
            xlWorkSheet1.Range("B1").Value = "Invoice No"
            xlWorkSheet1.Range("C1").Value = "Pur Date"
            xlWorkSheet1.Range("D1").Value = "Vendor Name"
            xlWorkSheet1.Range("E1").Value = "Qty Total"
            xlWorkSheet1.Range("F1").Value = "Price Total"
            xlWorkSheet1.Range("G1").Value = "Sale Amt Total"
            xlWorkSheet1.Range("H1").Value = "Pur Amt Total"
            xlWorkSheet1.Range("I1").Value = "GST Amt Total"
            xlWorkSheet1.Range("J1").Value = "Total Amount"

            k = 2
            ' The export reads from the database again rather than from the grid: every column of
            ' the purchases the grid shows, whichever query filled it.
            FindSearchEntries()
            ' The first ten fields of each purchase go to columns A to J in field order.
            com1 = New OleDbCommand("select * from purchase where id in (" & searchstr & ") order by id", con)
            dr1 = com1.ExecuteReader
            While dr1.Read
                xlWorkSheet1.Range("A" & k).Value = dr1(0)
                xlWorkSheet1.Range("B" & k).Value = dr1(1)
                xlWorkSheet1.Range("C" & k).Value = dr1(2)
                xlWorkSheet1.Range("D" & k).Value = dr1(3)
                xlWorkSheet1.Range("E" & k).Value = dr1(4)
                xlWorkSheet1.Range("F" & k).Value = dr1(5)
                xlWorkSheet1.Range("G" & k).Value = dr1(6)
                xlWorkSheet1.Range("H" & k).Value = dr1(7)
                xlWorkSheet1.Range("I" & k).Value = dr1(8)
                xlWorkSheet1.Range("J" & k).Value = dr1(9)
                k = k + 1
            End While
            ' The reader is closed before com1 opens a second reader on the same connection.
            dr1.Close()

            With xlWorkSheet1.Range("A1", "J1")
                .Font.Bold = True
                .Font.Size = 12
            End With

            ' The same id list, matched against purchaseproduct.purchase, gives the lines of
            ' exactly the exported purchases.
            subquery = "Select * from purchaseproduct where purchase in (" & searchstr & ") order by id"

            ' The new sheet is placed after sheet1 and then fetched by the name sheet2, so the
            ' lines go on the second sheet.
            xlWorkSheet1 = xlWorkBook.Worksheets.Add(, xlWorkBook.Worksheets("sheet1"))
            xlWorkSheet1 = xlWorkBook.Sheets("sheet2")

            xlWorkSheet1.Columns.ColumnWidth = 10

            xlWorkSheet1.Range("A1").Value = "Pur ID"
            xlWorkSheet1.Range("B1").Value = "Item Code"
            xlWorkSheet1.Range("C1").Value = "Item Name"
            xlWorkSheet1.Range("D1").Value = "Quantity"
            xlWorkSheet1.Range("E1").Value = "Price"
            xlWorkSheet1.Range("F1").Value = "Sale Amount"
            xlWorkSheet1.Range("G1").Value = "Pur Amount"
            xlWorkSheet1.Range("H1").Value = "GST Amount"
            xlWorkSheet1.Range("I1").Value = "Total Amount"
            xlWorkSheet1.Range("J1").Value = "Category"
            xlWorkSheet1.Range("K1").Value = "Brand"


            k = 2
            com1 = New OleDbCommand(subquery, con)
            dr1 = com1.ExecuteReader
            While dr1.Read
                ' Field 0 of each line row is skipped; fields 1 to 11 fill columns A to K.
                xlWorkSheet1.Range("A" & k).Value = dr1(1)
                xlWorkSheet1.Range("B" & k).Value = dr1(2)
                xlWorkSheet1.Range("C" & k).Value = dr1(3)
                xlWorkSheet1.Range("D" & k).Value = dr1(4)
                xlWorkSheet1.Range("E" & k).Value = dr1(5)
                xlWorkSheet1.Range("F" & k).Value = dr1(6)
                xlWorkSheet1.Range("G" & k).Value = dr1(7)
                xlWorkSheet1.Range("H" & k).Value = dr1(8)
                xlWorkSheet1.Range("I" & k).Value = dr1(9)
                xlWorkSheet1.Range("J" & k).Value = dr1(10)
                xlWorkSheet1.Range("K" & k).Value = dr1(11)
                k = k + 1
            End While
            dr1.Close()

            With xlWorkSheet1.Range("A1", "K1")
                .Font.Bold = True
                .Font.Size = 12
            End With

            ' The workbook is saved to the free path found above and the hidden instance is quit;
            ' a new visible Excel then opens the saved file on Sheet1 for the user.
            xlWorkSheet1.SaveAs(filename)
            xlWorkBook.Close()
            xlApp.Quit()
            xlApp = New Microsoft.Office.Interop.Excel.ApplicationClass
            xlApp.Visible = True
            xlWorkBook = xlApp.Workbooks.Open(filename)
            xlWorkSheet1 = xlWorkBook.Worksheets("Sheet1")
            xlWorkSheet1.Activate()
        Catch ex As Exception
            ' dr1 may still be open if the error came during a read; closing it and quitting the
            ' hidden Excel keeps neither from being left running.
            If dr1 IsNot Nothing Then dr1.Close()
            xlApp.Quit()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Export Error")
        End Try
    End Sub
End Class
