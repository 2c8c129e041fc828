' Maintains a product table through OleDb and shows its rows in a grid, with adding, editing,
' deleting, live searching, export to a new Excel workbook and import from one through Office
' interop. The fields query and queryparams hold the grid's current SQL and the values for its ?
' placeholders, and ShowGrid runs the pair, so whatever sets query must also set queryparams to
' match. context picks insert or update in cmdsave_Click, and searchMode turns the field change
' handlers into calls to CreateQuery, which rebuilds the filter. EnableButton and EnableText
' switch the form between a browse state and an edit state.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Public Class ProductMaster
    ''' <summary>
    ''' SQL text that ShowGrid runs; it is either the unfiltered list or the filter CreateQuery last
    ''' built.
    ''' </summary>
    Dim query As String
    ''' <summary>
    ''' Values for the ? placeholders in query, in the order the placeholders appear. OleDb binds by
    ''' position, so this order must match the order in which CreateQuery appends conditions.
    ''' </summary>
    Dim queryparams As New List(Of String)
    ''' <summary>
    ''' "Add" makes cmdsave_Click insert a new row; any other value, including unset, updates the
    ''' row whose id is in txtsrno.
    ''' </summary>
    Dim context As String
    ''' <summary>
    ''' Set in CreateQuery once a condition has been appended, so each later condition is joined
    ''' with " and ".
    ''' </summary>
    Dim hasCondition As Boolean
    ''' <summary>
    ''' Result flag of checkbarcode; it must be reset to False before each call because checkbarcode
    ''' only ever sets it.
    ''' </summary>
    Dim codeExists As Boolean
    Dim myid As Integer
    ''' <summary>
    ''' Grid row index of the last click, used to read that row's id.
    ''' </summary>
    Dim pos As Integer
    ''' <summary>
    ''' Counters shared by the Excel export and import loops; k is the worksheet row number and
    ''' starts at 2, below the header row.
    ''' </summary>
    Dim no, i, j, k, l As Integer
    Dim str As String
    ''' <summary>
    ''' filename is shared: cmdimport_Click sets it and ReadExcel then opens it, so it must be set
    ''' before ReadExcel runs.
    ''' </summary>
    Dim filename, deskpath As String
    Dim info As System.IO.FileInfo
    ''' <summary>
    ''' While True, each edit to a searchable field rebuilds and runs the filter; cmdsearch_Click
    ''' sets it and cmdcancel_Click clears it.
    ''' </summary>
    Dim searchMode As Boolean
    ''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub EnableButton(ByVal enable As Boolean)
        cmdadd.Enabled = enable
        cmdsave.Enabled = Not enable
        cmddelete.Enabled = enable
        cmdsearch.Enabled = enable
        cmdcancel.Enabled = Not enable
        cmdexcel.Enabled = enable
    End Sub

    ''' <summary>
    ''' The GST, GST amount and bill amount boxes are not in this list, so their enabled state stays
    ''' as it was.
    ''' </summary>
    Public Sub EnableText(ByVal enable As Boolean)
        txtsrno.Enabled = enable
        txtitemcode.Enabled = enable
        txtprodname.Enabled = enable
        txthsncode.Enabled = enable
        txtitemname.Enabled = enable
        cmbbrand.Enabled = enable
        cmbcategory.Enabled = enable
        cmbsubcategory.Enabled = enable
        cmbsize.Enabled = enable
        txtcolour.Enabled = enable
        txtdetails.Enabled = enable
        txtbaseamt.Enabled = enable
    End Sub

    ''' <summary>
    ''' Empties every field, including the three amount boxes EnableText leaves alone, then reloads
    ''' the brand, category and subcategory lists so values saved since the last load appear; the
    ''' size list is not reloaded.
    ''' </summary>
    Public Sub ClearText()
        txtsrno.Clear()
        txtitemcode.Clear()
        txtprodname.Clear()
        txthsncode.Clear()
        txtitemname.Clear()
        cmbbrand.Text = ""
        cmbcategory.Text = ""
        cmbsubcategory.Text = ""
        cmbsize.Text = ""
        txtcolour.Clear()
        txtdetails.Clear()
        txtbaseamt.Clear()
        txtgstamt.Clear()
        txtgst.Clear()
        txtbillamount.Clear()
        FillCategory()
        FillSubCategory()
        FillBrand()
    End Sub

    ''' <summary>
    ''' Lists each distinct category once, sorted. Errors are not caught here and surface in the
    ''' caller.
    ''' </summary>
    Private Sub FillCategory()
        cmbcategory.Items.Clear()
        com1 = New OleDbCommand("select distinct(category) from product order by category", con)
        dr1 = com1.ExecuteReader
        Do While dr1.Read
            cmbcategory.Items.Add(dr1.Item(0))
        Loop
        dr1.Close()
    End Sub

    ''' <summary>
    ''' Same pattern as FillCategory, for the subcategory column.
    ''' </summary>
    Private Sub FillSubCategory()
        cmbsubcategory.Items.Clear()
        com1 = New OleDbCommand("select distinct(subcategory) from product order by subcategory", con)
        dr1 = com1.ExecuteReader
        Do While dr1.Read
            cmbsubcategory.Items.Add(dr1.Item(0))
        Loop
        dr1.Close()
    End Sub


    ''' <summary>
    ''' Same pattern as FillCategory, for the brand column.
    ''' </summary>
    Private Sub FillBrand()
        cmbbrand.Items.Clear()
        com1 = New OleDbCommand("select distinct(brand) from product order by brand", con)
        dr1 = com1.ExecuteReader
        Do While dr1.Read
            cmbbrand.Items.Add(dr1.Item(0))
        Loop
        dr1.Close()
    End Sub

    ''' <summary>
    ''' Builds a fresh adapter from query on each call and adds the values from queryparams in
    ''' order, each one filling the next ?. For example, query "...where prdid =? and colour = ?
    ''' order by id" with values {"AB100", "Red"} binds AB100 to prdid and Red to colour. It re-runs
    ''' whatever filter was last built, so after a save made during a search the grid still shows
    ''' that search.
    ''' </summary>
    Private Sub ShowGrid()
        Try
            Dim dt As New DataTable
            da = New OleDbDataAdapter(query, con)
            For Each param As String In queryparams
                da.SelectCommand.Parameters.AddWithValue("@p", param)
            Next
            da.Fill(dt)
            lblcount.Text = dt.Rows.Count & " Records"
            ' With zero rows the label reads "0 Records" and the grid is disabled, so a click
            ' cannot try to read a row that does not exist.
            dgproduct.Enabled = dt.Rows.Count > 0
            dgproduct.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message, , "Show Grid Error")
        End Try
    End Sub

    ''' <summary>
    ''' Starts in browse mode with every product listed; ClearText also fills the combo lists.
    ''' </summary>
    Private Sub ProductMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            query = "select * from product order by id"
            ShowGrid()
            EnableText(False)
            EnableButton(True)
            ClearText()
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace + ex.ToString, , "Error in Load")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enters edit mode with empty fields; txtsrno gets the value FindNextNo returns for the
    ''' product table, and cmdsave_Click stores that text as the new row's id. Any exception here is
    ''' discarded without a message.
    ''' </summary>
    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        Try
            EnableText(True)
            EnableButton(False)
            ClearText()
            context = "Add"
            txtsrno.Text = FindNextNo("product")

            txtitemcode.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets codeExists to True and shows a message when a product already has this prdid. It never
    ''' sets codeExists back to False, and a query error shows its own message and leaves codeExists
    ''' unchanged.
    ''' </summary>
    Private Sub checkbarcode(ByVal myicode As String)
        Try
            com1 = New OleDbCommand("select * from product where prdid=? ", con)
            com1.Parameters.AddWithValue("@prdid", myicode)
            dr1 = com1.ExecuteReader
            If dr1.Read Then
                codeExists = True
                MsgBox("Itemcode/Barcode already exist", , "Exist")
                txtitemcode.Focus()
                txtitemcode.SelectAll()
            End If
            dr1.Close()
        Catch ex As Exception
            MsgBox(ex.Message, , "Barcode Error")
        End Try
    End Sub

    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            ' StrConv upper-cases the item code and proper-cases the names, e.g. "black
            ' leather" becomes "Black Leather". The Validated handlers do the same; repeating it
            ' here gives stored values that casing whether or not those handlers ran.
            txtitemcode.Text = StrConv(txtitemcode.Text, VbStrConv.Uppercase)
            txtprodname.Text = StrConv(txtprodname.Text, VbStrConv.ProperCase)
            txtitemname.Text = StrConv(txtitemname.Text, VbStrConv.ProperCase)
            cmbbrand.Text = StrConv(cmbbrand.Text, VbStrConv.ProperCase)
            cmbcategory.Text = StrConv(cmbcategory.Text, VbStrConv.ProperCase)
            cmbsubcategory.Text = StrConv(cmbsubcategory.Text, VbStrConv.ProperCase)
            txtcolour.Text = StrConv(txtcolour.Text, VbStrConv.ProperCase)
            ' With an empty item code neither the insert nor the update runs, and the form stays
            ' as typed.
            If txtitemcode.Text <> "" Then
                If context = "Add" Then
                    ' checkbarcode only ever sets codeExists to True, so it is reset before each
                    ' call.
                    codeExists = False
                    checkbarcode(txtitemcode.Text)
                    If codeExists = True Then
                        Exit Sub
                    End If
                    myid = FindNextNo("product")
                    ' The insert names no columns, so the fifteen values fill the table's columns
                    ' by position in the order added below: id, prdid, productname, hsncode,
                    ' itemname, brand, category, subcategory, size, colour, details, baseamount,
                    ' gst, gstamount, totalbsp. The parameter names are only labels.
                    com1 = New OleDbCommand("insert into product values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?) ", con)
                    com1.Parameters.AddWithValue("@id", txtsrno.Text)
                    com1.Parameters.AddWithValue("@prdid", txtitemcode.Text)
                    com1.Parameters.AddWithValue("@productname", txtprodname.Text)
                    com1.Parameters.AddWithValue("@hsncode", txthsncode.Text)
                    com1.Parameters.AddWithValue("@itemname", txtitemname.Text)
                    com1.Parameters.AddWithValue("@brand", cmbbrand.Text)
                    com1.Parameters.AddWithValue("@category", cmbcategory.Text)
                    com1.Parameters.AddWithValue("@subcategory", cmbsubcategory.Text)
                    com1.Parameters.AddWithValue("@size", cmbsize.Text)
                    com1.Parameters.AddWithValue("@colour", txtcolour.Text)
                    com1.Parameters.AddWithValue("@details", txtdetails.Text)
                    com1.Parameters.AddWithValue("@baseamount", txtbaseamt.Text)
                    com1.Parameters.AddWithValue("@gst", txtgst.Text)
                    com1.Parameters.AddWithValue("@gstamount", txtgstamt.Text)
                    com1.Parameters.AddWithValue("@totalbsp", txtbillamount.Text)
                    com1.ExecuteNonQuery()
                Else
                    codeExists = False
                    If codeExists = False Then
                        ' The column size is written in brackets, as in CreateQuery; keep the
                        ' brackets if this column list is edited.
                        com1 = New OleDbCommand("update product set prdid=?,productname=?,hsncode=?,itemname=?,brand=?,category=?,subcategory=?,[size]=?,colour=?,details=?,baseamount=?,gst=?,gstamount=?,totalbsp=? where id=?", con)
                        com1.Parameters.AddWithValue("@prdid", txtitemcode.Text)
                        com1.Parameters.AddWithValue("@productname", txtprodname.Text)
                        com1.Parameters.AddWithValue("@hsncode", txthsncode.Text)
                        com1.Parameters.AddWithValue("@itemname", txtitemname.Text)
                        com1.Parameters.AddWithValue("@brand", cmbbrand.Text)
                        com1.Parameters.AddWithValue("@category", cmbcategory.Text)
                        com1.Parameters.AddWithValue("@subcategory", cmbsubcategory.Text)
                        com1.Parameters.AddWithValue("@size", cmbsize.Text)
                        com1.Parameters.AddWithValue("@colour", txtcolour.Text)
                        com1.Parameters.AddWithValue("@details", txtdetails.Text)
                        com1.Parameters.AddWithValue("@baseamount", txtbaseamt.Text)
                        com1.Parameters.AddWithValue("@gst", txtgst.Text)
                        com1.Parameters.AddWithValue("@gstamount", txtgstamt.Text)
                        com1.Parameters.AddWithValue("@totalbsp", txtbillamount.Text)
                        ' Val reads leading digits, so "12" gives 12, "12a" gives 12 and "" gives
                        ' 0; with 0 no row matches and nothing is updated.
                        com1.Parameters.AddWithValue("@id", Val(txtsrno.Text))
                        com1.ExecuteNonQuery()
                    Else
                        Exit Sub
                    End If
                End If
            Else
                MsgBox("Enter Item Code", , "No Item Code")
                Exit Sub
            End If
            ' Reached only after a successful insert or update: the form returns to browse mode
            ' and the grid reloads. The early exits above leave the form in edit mode so the entry
            ' can be corrected.
            ClearText()
            EnableText(False)
            EnableButton(True)
            ShowGrid()
        Catch ex As Exception
            MsgBox(ex.Message, , "Save Error")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by the id in txtsrno, whether it came from a grid click or was typed; an empty box
    ''' gives Val 0 and removes nothing.
    ''' </summary>
    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try
            com1 = New OleDbCommand("delete from product where id=?", con)
            com1.Parameters.AddWithValue("@id", Val(txtsrno.Text))
            com1.ExecuteNonQuery()
            ClearText()
        Catch ex As Exception
            MsgBox(ex.Message, , "Delete Error")
        End Try
        ' Outside the Try, so the grid is refreshed even after a failed delete.
        ShowGrid()
    End Sub

    Private Sub dgproduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgproduct.Click
        Try
            ' Reads the id from column 0 of the clicked row, which is id under the select *
            ' queries this form uses, then fetches the whole row by id rather than reading the
            ' grid cells.
            pos = dgproduct.CurrentRowIndex
            txtsrno.Text = dgproduct.Item(pos, 0)
            com1 = New OleDbCommand("select * from product where id=?", con)
            com1.Parameters.AddWithValue("@id", Val(txtsrno.Text))
            dr1 = com1.ExecuteReader
            ' Setting the text boxes fires their TextChanged handlers, so while searchMode is set
            ' the grid is re-filtered to the clicked record's values.
            Do While dr1.Read
                ' Exceptions in this handler, such as a click with no current row, are ignored
                ' without a message.
                txtsrno.Text = dr1.Item("id")
                txtitemcode.Text = dr1.Item("prdid").ToString
                txtprodname.Text = dr1.Item("productname").ToString
                txthsncode.Text = dr1.Item("hsncode").ToString
                txtitemname.Text = dr1.Item("itemname").ToString
                cmbbrand.Text = dr1.Item("brand").ToString
                cmbcategory.Text = dr1.Item("category").ToString
                cmbsubcategory.Text = dr1.Item("subcategory").ToString
                cmbsize.Text = dr1.Item("size").ToString
                txtcolour.Text = dr1.Item("colour").ToString
                txtdetails.Text = dr1.Item("details").ToString
                txtbaseamt.Text = dr1.Item("baseamount").ToString
                txtgst.Text = dr1.Item("gst").ToString
                txtgstamt.Text = dr1.Item("gstamount").ToString
                txtbillamount.Text = dr1.Item("totalbsp").ToString
            Loop
            dr1.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ProperCase upper-cases the first letter of each word and lower-cases the rest, so "RED wine"
    ''' becomes "Red Wine" and "iPHONE" becomes "Iphone".
    ''' </summary>
    Private Sub txtprodname_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtprodname.Validated
        txtprodname.Text = StrConv(txtprodname.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub txtitemname_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtitemname.Validated
        txtitemname.Text = StrConv(txtitemname.Text, VbStrConv.ProperCase)
    End Sub

    ''' <summary>
    ''' Returns to browse mode from either the add state or the search state.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        ClearText()
        EnableButton(True)
        EnableText(False)
        ' ClearText ran with searchMode still set, so each cleared field that held text re-ran
        ' the search. The reset below leaves the unfiltered list and no parameters either way.
        searchMode = False
        query = "select * from product order by id"
        queryparams.Clear()
        ShowGrid()
    End Sub

    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        EnableText(True)
        EnableButton(False)
        ' EnableButton(False) turns Save on, so this line turns it off again; a search cannot
        ' save, and Cancel is the way out.
        cmdsave.Enabled = False
        txtitemcode.Enabled = True
        txtitemcode.Focus()
        ' From here every edit to a search field re-runs CreateQuery. searchMode stays set until
        ' Cancel.
        searchMode = True
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        ' Creates a hidden Excel instance for writing; the catch quits it if any step fails.
        Dim excelapp As New Excel.Application
        Try
            no = 1
            ' The name is Products_ followed by day-month-year without zero padding. If that file
            ' exists, the loop tries _1, _2 and so on: when the base name and _1 both exist, no
            ' goes 1 to 2 to 3 and the file is saved as _2.
            filename = "Products_" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year
            str = filename
            deskpath = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            Do While info.Exists
                filename = str & "_" & no
                no = no + 1
                info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            Loop
            filename = deskpath & "\" & filename & ".xls"
            Dim excelbook As Excel.Workbook = excelapp.Workbooks.Add(System.Reflection.Missing.Value)
            ' Looks up the new workbook's first sheet by its default name.
            Dim excelsheet As Excel.Worksheet = excelbook.Sheets("sheet1")
            excelsheet.Columns.ColumnWidth = 8
            ' The header order A to O matches the order of ReadExcel's insert, so an exported file
            ' can be imported column for column.
            excelsheet.Range("A1").Value = "SrNo"
            excelsheet.Range("B1").Value = "Barcode"
            excelsheet.Range("C1").Value = "ProductName"
            excelsheet.Range("D1").Value = "HSNCode"
            excelsheet.Range("E1").Value = "Itemname"
            excelsheet.Range("F1").Value = "Brand"
            excelsheet.Range("G1").Value = "Category"
            excelsheet.Range("H1").Value = "SubCategory"
            excelsheet.Range("I1").Value = "Size"
            excelsheet.Range("J1").Value = "Colour"
            excelsheet.Range("K1").Value = "Details"
            excelsheet.Range("L1").Value = "BaseAmount"
            excelsheet.Range("M1").Value = "GST"
            excelsheet.Range("N1").Value = "GSTAmount"
            excelsheet.Range("O1").Value = "TotalBSP"
            k = 2
            com1 = New OleDbCommand("select * from product order by id ", con)
            dr1 = com1.ExecuteReader
            While dr1.Read
                ' id and prdid are written as raw values; the other text columns go through
                ' ToString, so a database null becomes an empty cell.
                excelsheet.Range("A" & k).Value = dr1.Item("id")
                excelsheet.Range("B" & k).Value = dr1.Item("prdid")
                excelsheet.Range("C" & k).Value = dr1.Item("productname").ToString
                excelsheet.Range("D" & k).Value = dr1.Item("hsncode").ToString
                excelsheet.Range("E" & k).Value = dr1.Item("itemname").ToString
                excelsheet.Range("F" & k).Value = dr1.Item("brand").ToString
                excelsheet.Range("G" & k).Value = dr1.Item("category").ToString
                excelsheet.Range("H" & k).Value = dr1.Item("subcategory").ToString
                excelsheet.Range("I" & k).Value = dr1.Item("size").ToString
                excelsheet.Range("J" & k).Value = dr1.Item("colour").ToString
                excelsheet.Range("K" & k).Value = dr1.Item("details").ToString
                ' Math.Round rounds halves to even: 1248.5 exports as 1248 and 1249.5 as 1250. GST
                ' amount keeps one decimal; the other amounts become whole numbers. An amount left
                ' empty exports as 0.
                excelsheet.Range("L" & k).Value = Math.Round(Val(dr1.Item("baseamount").ToString))
                excelsheet.Range("M" & k).Value = Math.Round(Val(dr1.Item("gst").ToString))
                excelsheet.Range("N" & k).Value = Math.Round(Val(dr1.Item("gstamount").ToString), 1)
                excelsheet.Range("O" & k).Value = Math.Round(Val(dr1.Item("totalbsp").ToString))
                k = k + 1
            End While
            dr1.Close()
            Dim excelinch As Excel.Range
            ' Bold, larger font for the header row only.
            excelinch = excelsheet.Range("A1", "O1")
            excelinch.Font.Bold = True
            excelinch.Font.Size = 12
            ' After saving, the hidden instance is closed and a new, visible Excel opens the saved
            ' file for the user.
            excelsheet.SaveAs(filename)
            excelbook.Close()
            excelapp.Quit()
            excelapp = New Excel.Application
            excelapp.Visible = True
            excelbook = excelapp.Workbooks.Open(filename)
            excelsheet = excelbook.Worksheets("Sheet1")
            excelsheet.Activate()
        Catch ex As Exception
            If dr1 IsNot Nothing Then dr1.Close()
            excelapp.Quit()
            MsgBox(ex.Message, , "Export Error")
        End Try
    End Sub

    Private Sub cmdimport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdimport.Click
        ' FileName is reset to "", so closing the dialog without choosing leaves str empty and
        ' nothing happens.
        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        OpenFileDialog1.Filter = "Excel (*.xlsx;*.xls;)|*.xlsx;*.xls"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        str = OpenFileDialog1.FileName
        filename = str
        If str <> "" Then
            Try
                ' Takes the text after the last dot and lower-cases it, so "items.XLSX" gives
                ' "xlsx". A name with no dot gives LastIndexOf -1, so the whole name is compared
                ' and rejected.
                If str.Substring(str.LastIndexOf(".") + 1).ToLower = "xls" Or str.Substring(str.LastIndexOf(".") + 1).ToLower = "xlsx" Then
                    ReadExcel()
                    MsgBox("Item Master Imported from Excel File.", , "Import")
                Else
                    MsgBox("Invalid File Type", , "Invalid Type")
                End If
                ShowGrid()
            Catch ex As Exception
                MsgBox(ex.Message + vbCrLf + ex.StackTrace, , "Error in Import Click")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads Sheet1 from row 2 downward and inserts one product per row, skipping rows whose item
    ''' code is already in the table. Case conversion matches cmdsave_Click, so imported rows are
    ''' stored the same way as typed ones.
    ''' </summary>
    Private Sub ReadExcel()
        Try
            Dim excelapp As Excel.Application
            Dim excelbook As Excel.Workbook
            Dim excelsheet As Excel.Worksheet
            excelapp = New Excel.Application
            Dim data(16) As String
            excelbook = excelapp.Workbooks.Open(filename)
            excelsheet = excelbook.Worksheets.Item("Sheet1")
            k = 2
            ' The first row with an empty column A ends the import, so rows after a gap are not
            ' read.
            Do While excelsheet.Range("A" & k).Value IsNot Nothing
                ' j walks the column letters: Asc("A") is 65 and i = 16 reaches Chr(80), "P", so
                ' columns A to P fill data(0) to data(15). The insert below uses data(0) to
                ' data(14), which are columns A to O.
                j = Asc("A")
                For i = 1 To 16
                    ' Only an empty cell (Nothing) is read as blank; a cell holding 0 keeps its 0.
                    If excelsheet.Range(Chr(j) & k).Value IsNot Nothing Then
                        ' Assigning to a String converts the cell value, so a numeric cell 12
                        ' becomes "12".
                        data(i - 1) = excelsheet.Range(Chr(j) & k).Value
                    Else
                        data(i - 1) = ""
                    End If
                    j = j + 1
                Next
                k = k + 1
                data(1) = StrConv(data(1), VbStrConv.Uppercase)
                data(2) = StrConv(data(2), VbStrConv.ProperCase)
                data(4) = StrConv(data(4), VbStrConv.ProperCase)
                data(5) = StrConv(data(5), VbStrConv.ProperCase)
                data(6) = StrConv(data(6), VbStrConv.ProperCase)
                data(7) = StrConv(data(7), VbStrConv.ProperCase)
                data(9) = StrConv(data(9), VbStrConv.ProperCase)
                ' Val stops at the first character it cannot read, so "1,249" gives 1 and "" gives
                ' 0. GST amount is rounded to a whole number here, while the export keeps one
                ' decimal: 45.6 imports as 46.
                data(11) = Math.Round(Val(data(11)))
                data(12) = Math.Round(Val(data(12)))
                data(13) = Math.Round(Val(data(13)))
                data(14) = Math.Round(Val(data(14)))
                data(15) = Math.Round(Val(data(15)))
                ' A code already in the table, including one inserted from an earlier row of the
                ' same file, is skipped, and checkbarcode shows its message once for each such
                ' row.
                codeExists = False
                checkbarcode(data(1))
                If codeExists = False Then
                    com1 = New OleDbCommand("insert into product values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?) ", con)
                    com1.Parameters.AddWithValue("@p0", data(0))
                    com1.Parameters.AddWithValue("@p1", data(1))
                    com1.Parameters.AddWithValue("@p2", data(2))
                    com1.Parameters.AddWithValue("@p3", data(3))
                    com1.Parameters.AddWithValue("@p4", data(4))
                    com1.Parameters.AddWithValue("@p5", data(5))
                    com1.Parameters.AddWithValue("@p6", data(6))
                    com1.Parameters.AddWithValue("@p7", data(7))
                    com1.Parameters.AddWithValue("@p8", data(8))
                    com1.Parameters.AddWithValue("@p9", data(9))
                    com1.Parameters.AddWithValue("@p10", data(10))
                    com1.Parameters.AddWithValue("@p11", data(11))
                    com1.Parameters.AddWithValue("@p12", data(12))
                    com1.Parameters.AddWithValue("@p13", data(13))
                    com1.Parameters.AddWithValue("@p14", data(14))
                    com1.ExecuteNonQuery()
                End If
            Loop
            ' Closes the workbook and quits the hidden Excel before dropping the references, so no
            ' instance stays open after a normal run.
            excelbook.Close()
            excelapp.Quit()
            excelsheet = Nothing
            excelbook = Nothing
            excelapp = Nothing
            ShowGrid()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace, , "Read Excel Error")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the workbook at AppPath\Sample\1.xlsx in a visible Excel. It overwrites the shared
    ''' filename, which export and import both set again before they use it.
    ''' </summary>
    Private Sub cmdsample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsample.Click
        Dim excelapp As Excel.Application
        excelapp = New Excel.Application
        excelapp.Visible = True
        filename = AppPath & "\Sample\1.xlsx"
        Dim excelbook As Excel.Workbook = excelapp.Workbooks.Open(filename)
        Dim excelsheet As Excel.Worksheet = excelbook.Worksheets.Item("Sheet1")
        excelsheet.Activate()
    End Sub

    ''' <summary>
    ''' Upper-cases the item code when the box loses focus; the other Validated handlers apply
    ''' ProperCase in the same way.
    ''' </summary>
    Private Sub txtitemcode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtitemcode.Validated
        txtitemcode.Text = StrConv(txtitemcode.Text, VbStrConv.Uppercase)
    End Sub

    Private Sub cmbbrand_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbbrand.Validated
        cmbbrand.Text = StrConv(cmbbrand.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub cmbcategory_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcategory.Validated
        cmbcategory.Text = StrConv(cmbcategory.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub cmbsubcategory_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbsubcategory.Validated
        cmbsubcategory.Text = StrConv(cmbsubcategory.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub txtcolour_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcolour.Validated
        txtcolour.Text = StrConv(txtcolour.Text, VbStrConv.ProperCase)
    End Sub

    ''' <summary>
    ''' Only acts in search mode, so typing during an add or edit does not reload the grid.
    ''' </summary>
    Private Sub txtitemcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtitemcode.TextChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    ''' <summary>
    ''' The combo boxes react to SelectedIndexChanged, which fires when an item is picked from the
    ''' list; typing a value into a combo does not re-filter until another field changes.
    ''' </summary>
    Private Sub cmbcategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcategory.SelectedIndexChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub txtprodname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtprodname.TextChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub txthsncode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txthsncode.TextChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub txtitemname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtitemname.TextChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub cmbbrand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbbrand.SelectedIndexChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub cmbsubcategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbsubcategory.SelectedIndexChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub cmbsize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbsize.SelectedIndexChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub txtcolour_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcolour.TextChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub txtdetails_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdetails.TextChanged
        If searchMode = True Then
            CreateQuery()
        End If
    End Sub

    ''' <summary>
    ''' Builds an AND of exact equality tests, one for each non-empty field, always in the same
    ''' field order, and pushes each value in that order. With item code "AB100" and colour "Red"
    ''' the result is "select * from product where  prdid =? and  colour = ?  order by id" with
    ''' values {"AB100", "Red"}. Matching is exact, so a partial code such as "AB" matches only a
    ''' code equal to "AB". The amount boxes are not part of the filter.
    ''' </summary>
    Private Sub CreateQuery()
        Try
            query = "select * from product where "
            ' Cleared on each rebuild so values from the previous build cannot fill the new
            ' placeholders.
            queryparams.Clear()
            hasCondition = False
            If txtitemcode.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " prdid =?"
                queryparams.Add(txtitemcode.Text)
            End If
            If txtprodname.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " productname =?"
                queryparams.Add(txtprodname.Text)
            End If
            If txthsncode.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " hsncode =?"
                queryparams.Add(txthsncode.Text)
            End If
            If txtitemname.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " itemname =?"
                queryparams.Add(txtitemname.Text)
            End If
            If cmbbrand.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " brand =?"
                queryparams.Add(cmbbrand.Text)
            End If
            If cmbcategory.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " category =?"
                queryparams.Add(cmbcategory.Text)
            End If
            If cmbsubcategory.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " subcategory =?"
                queryparams.Add(cmbsubcategory.Text)
            End If
            If cmbsize.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " [size] =?"
                queryparams.Add(cmbsize.Text)
            End If
            If txtcolour.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " colour = ? "
                queryparams.Add(txtcolour.Text)
            End If
            If txtdetails.Text <> "" Then
                If hasCondition = True Then
                    query = query & " and "
                End If
                hasCondition = True
                query = query & " details = ? "
                queryparams.Add(txtdetails.Text)
            End If
            ' With no conditions, the text would end in "where ", so it is replaced by the
            ' unfiltered list and queryparams stays empty.
            If hasCondition = True Then
                query = query & " order by id"
            Else
                query = "select * from product order by id"
            End If
            ShowGrid()
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace, , "Error in Search")
        End Try
    End Sub
End Class
