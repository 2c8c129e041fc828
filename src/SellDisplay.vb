' Shows sales invoices and their line items from an OLE DB database in two grids, and lets the
' user filter invoices, export the current list to an Excel workbook, delete an invoice or open it
' for editing. The shared field query holds the invoice SELECT last set; ShowGrid runs it, and the
' export runs it again so the first sheet matches the grid. Clicking an invoice row stores its id
' in myid, which delete and edit then act on, so a row should be clicked first. ShowGrid also
' stores the row count in tot, which FindSearchEntries uses to collect ids for the export's second
' sheet.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel
Imports System.IO
Imports System.Windows.Forms

Public Class SellDisplay
    ''' <summary>
    ''' Holds the product ids offered as autocompletion in the item code box.
    ''' </summary>
    Dim dc3 As New AutoCompleteStringCollection
    Dim da1 As OleDbDataAdapter
    Dim totqty As Integer
    Dim query As String
    ''' <summary>
    ''' myid is the InvoiceId of the last clicked invoice row and stays 0 until a click succeeds.
    ''' </summary>
    Dim pos, myid As Integer
    ''' <summary>
    ''' tot is the row count of the last ShowGrid result; no numbers export file names and k counts
    ''' worksheet rows.
    ''' </summary>
    Dim tot, no, i, j, k As Integer
    Dim str, filename As String
    Dim deskpath As String
    ''' <summary>
    ''' searchstr is the comma list of invoice ids built by FindSearchEntries and spliced into
    ''' subquery.
    ''' </summary>
    Dim subquery, searchstr As String
    Dim info As FileInfo
    ''' <summary>
    ''' Appends every product id, in id order, to the given collection without clearing it first, so
    ''' a second call adds duplicates.
    ''' </summary>
    Public Sub FillItemCode(ByVal dc As AutoCompleteStringCollection)
        Dim ds As New DataSet()
        Dim da As New OleDbDataAdapter("select prdid from product order by prdid", con)
        Dim dr As DataRow
        da.Fill(ds)
        For Each dr In ds.Tables(0).Rows
            dc.Add(dr(0).ToString)
        Next
    End Sub
    Private Sub SellDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillItemCode(dc3)
        txtitemcode.AutoCompleteCustomSource = dc3
        ' The default query lists all invoices in the order of sale.id; the clear button restores
        ' the same text.
        query = "select InvoiceId,InvoiceDate,CustName,Sub_total,Qty_total,Discount_total,Tax_total,Grand_total,CustMobile from sale order by sale.id"
        ShowGrid()
        ShowProductGrid()
        com1 = New OleDbCommand("select Sum(qty_total) from sale", con)
        ' With no sales the Sum is DBNull, whose ToString is an empty string, and Val turns that
        ' into 0.
        totqty = Val(com1.ExecuteScalar.ToString)
        lblqtytotal.Text = totqty
    End Sub
    ''' <summary>
    ''' Runs whatever query holds and rebinds the invoice grid; on error the message is shown and
    ''' the grid and tot keep their previous values.
    ''' </summary>
    Private Sub ShowGrid()
        Try
            Dim dt As New DataTable
            da = New OleDbDataAdapter(query, con)
            da.Fill(dt)
            lblcount.Text = dt.Rows.Count & " Records"
            ' An empty result disables the grid so an empty row cannot be clicked.
            dgsell.Enabled = dt.Rows.Count > 0
            dgsell.DataSource = dt
            tot = dt.Rows.Count
        Catch ex As Exception
            MsgBox(ex.Message, , "Show Grid Error")
        End Try
    End Sub
    Private Sub ShowProductGrid()
        Try
            Dim dt As New DataTable
            ' Loads line items of every sale, unfiltered, for the initial view.
            da1 = New OleDbDataAdapter("select Sale,Prdid,HSNCode,ItemName,ItemQty,ItemBaseAmt,ItemDiscount,ItemTax,ItemTaxAmt,ItemTotAmt from saleproduct order by id", con)
            da1.Fill(dt)
            lblcount1.Text = dt.Rows.Count & " Records"
            dgsellproduct.Enabled = dt.Rows.Count > 0
            dgsellproduct.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message, , "Show Grid Error")
        End Try
    End Sub
    ''' <summary>
    ''' Only the invoice grid is reset here; the line item grid keeps what it last showed.
    ''' </summary>
    Private Sub cmdclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click
        txtcustname.Clear()
        txtinvno.Clear()
        txtitemcode.Clear()
        txtmobileno.Clear()
        query = "select InvoiceId,InvoiceDate,CustName,Sub_total,Qty_total,Discount_total,Tax_total,Grand_total,CustMobile from sale order by sale.id"
        ShowGrid()
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Row clicks feed myid, which delete and edit rely on; any error is ignored, so myid keeps its
    ''' previous value.
    ''' </summary>
    Private Sub dgsell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgsell.Click
        Try
            Dim dt As New DataTable
            pos = dgsell.CurrentRowIndex
            ' Column 0 is InvoiceId in both the default and the search query, so this reads the
            ' invoice id.
            myid = dgsell.Item(pos, 0)
            da1 = New OleDbDataAdapter("Select Sale,Prdid,HSNCode,ItemName,ItemQty,ItemBaseAmt,ItemDiscount,ItemTax,ItemTaxAmt,ItemTotAmt from saleproduct where sale=" & myid, con)
            da1.Fill(dt)
            dgsellproduct.Enabled = dt.Rows.Count > 0
            dgsellproduct.DataSource = dt
            dgsellproduct.Visible = True
            lblcount1.Text = dt.Rows.Count & " Records"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The join lets the item code filter work, and distinct collapses an invoice to one row when
    ''' several of its lines match; invoices without any line item never appear here. Filled boxes
    ''' are ANDed and empty ones skipped: invoice 12 and item A1 give "and sale.invoiceid=12 and
    ''' saleproduct.prdid ='A1'".
    ''' </summary>
    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        Try
            query = "select distinct(InvoiceId),InvoiceDate,CustName,Sub_total,Qty_total,Discount_total,Tax_total as GSTTotal,Grand_total,CustMobile  from sale,saleproduct where sale.invoiceid=saleproduct.sale  "
            If txtinvno.Text <> "" Then
                ' Val turns a non-numeric invoice number into 0.
                query = query & " and sale.invoiceid=" & Val(txtinvno.Text)
            End If
            If txtmobileno.Text <> "" Then
                query = query & " and sale.custmobile='" & txtmobileno.Text.Replace("'", "''") & "' "
            End If
            If txtitemcode.Text <> "" Then
                query = query & " and saleproduct.prdid ='" & txtitemcode.Text.Replace("'", "''") & "' "
            End If
            ShowGrid()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Walks grid rows 0 to tot-1 by moving the current row and reading column 0, which leaves the
    ''' last row selected. The trailing 0 keeps the list from ending in a comma and from being
    ''' empty: ids 5 and 9 give "5,9,0".
    ''' </summary>
    Private Sub FindSearchEntries()
        Try
            searchstr = ""
            For i = 0 To tot - 1
                dgsell.CurrentRowIndex = i
                searchstr = searchstr & dgsell.Item(dgsell.CurrentRowIndex, 0) & ","
            Next
            searchstr = searchstr & "0"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Exports the current invoice list to sheet1 and their line items to a second sheet, saves to
    ''' the desktop and reopens the file in a visible Excel window.
    ''' </summary>
    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        Dim oxls As New excel.Application
        Try
            no = 1
            filename = "Sell_" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year()
            str = filename
            deskpath = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            info = New FileInfo(deskpath & "\" & filename & ".xls")
            ' If Sell_D-M-Y.xls exists, Sell_D-M-Y_1.xls, then _2 and so on are tried until a free
            ' name is found.
            While info.Exists = True
                filename = str & "_" & no
                no = no + 1
                info = New FileInfo(deskpath & "\" & filename & ".xls")
            End While
            filename = deskpath & "\" & filename & ".xls"
            Dim oWB As excel.Workbook
            Dim oSheet As excel.Worksheet
            Dim missingValue As Object
            missingValue = Type.Missing
            oWB = oxls.Workbooks.Add(missingValue)
            oSheet = oWB.Sheets("sheet1")
            oSheet.Columns.ColumnWidth = 12
            oSheet.Range("A1").Value = "Sell ID"
            oSheet.Range("B1").Value = "Date"
            oSheet.Range("C1").Value = "Payment Mode"
            oSheet.Range("D1").Value = "Base Amt Total"
            oSheet.Range("E1").Value = "Qty Total"
            oSheet.Range("F1").Value = "Discount Total"
            oSheet.Range("G1").Value = "GST Amount Total"
            oSheet.Range("H1").Value = "Grand Total"
            oSheet.Range("I1").Value = "Cust Mobile"

            ' Data starts on row 2 because row 1 holds the headings.
            k = 2
            ' Reusing query makes the sheet match the filter currently shown in the grid.
            com1 = New OleDbCommand(query, con)
            dr1 = com1.ExecuteReader
            Do While dr1.Read
                oSheet.Range("A" & k).Value = dr1.Item(0)
                oSheet.Range("B" & k).Value = dr1.Item(1)
                oSheet.Range("C" & k).Value = dr1.Item(2)
                oSheet.Range("D" & k).Value = dr1.Item(3)
                oSheet.Range("E" & k).Value = dr1.Item(4)
                oSheet.Range("F" & k).Value = dr1.Item(5)
                oSheet.Range("G" & k).Value = dr1.Item(6)
                oSheet.Range("H" & k).Value = dr1.Item(7)
                oSheet.Range("I" & k).Value = dr1.Item(8)
                k = k + 1
            Loop
            dr1.Close()
            Dim oRange As excel.Range = oSheet.Range("A1", "H1")
            oRange.Font.Bold = True
            oRange.Font.Size = 12
            ' Must run before subquery is built so searchstr holds the ids now in the grid.
            FindSearchEntries()

            subquery = "Select Sale,Prdid,HSNCode,ItemName,ItemQty,ItemBaseAmt,ItemDiscount,ItemTax,ItemTaxAmt,ItemTotAmt from saleproduct where sale in (" & searchstr & ") order by id"
            ' The new sheet is added after sheet1 and then looked up by the name sheet2.
            oSheet = oWB.Worksheets.Add(missingValue, oWB.Worksheets("sheet1"), missingValue, missingValue)
            oSheet = oWB.Sheets("sheet2")
            oSheet.Columns.ColumnWidth = 12
            oSheet.Range("A1").Value = "Sell ID"
            oSheet.Range("B1").Value = "Item Code"
            oSheet.Range("C1").Value = "HSNCode"
            oSheet.Range("D1").Value = "Item Name"
            oSheet.Range("E1").Value = "Quantity"
            oSheet.Range("F1").Value = "Price"
            oSheet.Range("G1").Value = "Discount"
            oSheet.Range("H1").Value = "Tax"
            oSheet.Range("I1").Value = "Tax Amount"
            oSheet.Range("J1").Value = "Total Price"
            k = 2
            com1 = New OleDbCommand(subquery, con)
            dr1 = com1.ExecuteReader
            Do While dr1.Read
                oSheet.Range("A" & k).Value = dr1.Item(0)
                oSheet.Range("B" & k).Value = dr1.Item(1)
                oSheet.Range("C" & k).Value = dr1.Item(2)
                oSheet.Range("D" & k).Value = dr1.Item(3)
                oSheet.Range("E" & k).Value = dr1.Item(4)
                oSheet.Range("F" & k).Value = dr1.Item(5)
                oSheet.Range("G" & k).Value = dr1.Item(6)
                oSheet.Range("H" & k).Value = dr1.Item(7)
                oSheet.Range("I" & k).Value = dr1.Item(8)
                oSheet.Range("J" & k).Value = dr1.Item(9)
                k = k + 1
            Loop
            dr1.Close()
            oRange = oSheet.Range("A1", "J1")
            oRange.Font.Bold = True
            oRange.Font.Size = 12
            ' The workbook is saved and closed, then reopened in a fresh visible instance with the
            ' first sheet active.
            oSheet.SaveAs(filename)
            oWB.Close()
            oxls.Quit()

            oxls = New excel.Application
            oxls.Visible = True
            oWB = oxls.Workbooks.Open(filename)
            oSheet = oWB.Worksheets("Sheet1")
            oSheet.Activate()
        Catch ex As Exception
            ' The reader is closed so the connection can run later commands.
            If dr1 IsNot Nothing Then dr1.Close()
            oxls.Quit()
            MsgBox(ex.Message, , "Export Error")
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, each line item of the invoice is passed to CreateLedgerEntry with "Plus"
    ''' before the rows are deleted, since they must still exist to be read. The reader is closed
    ''' before the delete commands run on the same connection, and the grid is refreshed whether or
    ''' not the deletion succeeded.
    ''' </summary>
    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Dim x As DialogResult

        x = MessageBox.Show("Are You Sure Want To Delete " & myid & " ?", "Delete Record", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If x = DialogResult.Yes Then
            Try
                Dim arqty As Single
                Dim arcode, arname As String
                com1 = New OleDbCommand("select * from saleproduct where sale=" & myid, con)
                dr1 = com1.ExecuteReader
                Do While dr1.Read()
                    arcode = dr1.Item("prdid")
                    arname = dr1.Item("itemname")
                    arqty = dr1.Item("itemqty")
                    CreateLedgerEntry(arcode, arname, arqty, "Sale--Delete", myid, "Plus")
                Loop
                dr1.Close()
                com1 = New OleDbCommand("delete from sale where invoiceid=" & myid, con)
                com1.ExecuteNonQuery()
                com1 = New OleDbCommand("delete from saleproduct where sale=" & myid, con)
                com1.ExecuteNonQuery()
                MsgBox("Record Deleted", MsgBoxStyle.OkOnly, "Delete Record")
            Catch ex As Exception
                MsgBox(ex.Message, , "Delete Error")
            End Try
            ShowGrid()
        End If
    End Sub

    ''' <summary>
    ''' Passes myid through GSellId, reuses the edit form unless it is missing or disposed,
    ''' otherwise creates one as an MDI child of ObjMain, then closes this form.
    ''' </summary>
    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        GSellId = myid
        If Not IsNothing(MSellEdit) Then
            If Not MSellEdit.IsDisposed Then
                MSellEdit.Show()
                MSellEdit.BringToFront()
            Else
                MSellEdit = New Sell_Entry_Edit
                MSellEdit.MdiParent = ObjMain
                MSellEdit.Show()
            End If
        Else
            MSellEdit = New Sell_Entry_Edit
            MSellEdit.MdiParent = ObjMain
            MSellEdit.Show()
        End If
        Me.Close()
    End Sub
End Class
