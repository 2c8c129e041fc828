' Keeps the opening stock quantities held in the openstock table. It lists them in a grid, adds
' one item at a time from the text boxes, exports the list to a new Excel file on the desktop and
' imports rows from an Excel sheet. The select text stored in query at load drives both the grid
' and the export. CheckExist reports only through the shared exist flag, so each caller resets
' that flag first. Each saved or imported row takes its id from FindNextNo and is followed by a
' CreateLedgerEntry call that uses the same id.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel
Public Class OpeningStock
    Dim myid, prdid As Integer
    Dim query, itemname As String
    Dim exist As Boolean
    Dim no, i, j, k As Integer
    Dim str, filename, deskpath As String
    Dim info As System.IO.FileInfo

    ''' <summary>
    ''' True is the idle state, where Add and Export work. False is the editing state, where only
    ''' Save and Cancel work, so Save is reachable only after Add.
    ''' </summary>
    Private Sub EnableButton(ByVal enable As Boolean)

        cmdadd.Enabled = enable
        cmdsave.Enabled = Not enable
        cmdcancel.Enabled = Not enable
        cmdexcel.Enabled = enable
    End Sub

    Sub EnableText(ByVal enable As Boolean)
        txtitemcode.Enabled = enable
        txtqty.Enabled = enable
    End Sub

    Sub ClearText()

        txtitemcode.Clear()
        txtqty.Clear()
    End Sub

    Private Sub OpeningStock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' This must be set before ShowGrid, which reads query. The export reuses it, so its
            ' three columns, in this order, become Excel columns A to C.
            query = "select prdid,ItemName,openstockqty as Quantity from openstock order by id"
            ShowGrid()
            EnableText(False)
            EnableButton(True)
            ClearText()
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace & ex.ToString, MsgBoxStyle.OkOnly, "Error in Load")
        End Try
    End Sub

    Private Sub ShowGrid()
        Try
            Dim dt As New DataTable
            da = New OleDb.OleDbDataAdapter(query, con)
            da.Fill(dt)
            lblcount.Text = dt.Rows.Count & " Records"
            ' With zero rows the grid is disabled but still bound, so it shows empty columns and
            ' the label reads "0 Records".
            dgopenstock.Enabled = dt.Rows.Count > 0
            dgopenstock.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Show Grid Error")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        Try

            EnableText(True)
            EnableButton(False)
            ClearText()
            txtitemcode.Focus()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click

        ClearText()
        EnableButton(True)
        EnableText(False)
        ShowGrid()
    End Sub


    Private Sub CheckExist(ByVal code As String)


        ' This sets exist to True when any openstock row already has this prdid, and never sets it
        ' to False. The reader is closed before returning because both callers run more commands
        ' next.
        com1 = New OleDbCommand("select * from openstock where prdid=? ", con)
        com1.Parameters.AddWithValue("@prdid", code)
        dr1 = com1.ExecuteReader
        If dr1.Read Then
            exist = True
            MsgBox("Product Already Exist", MsgBoxStyle.OkOnly, "Exist")
        End If
        dr1.Close()
    End Sub

    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try

            ' An empty item code falls through to SaveDone, so the form is reset and nothing is
            ' written.
            If txtitemcode.Text <> "" Then
                exist = False
                CheckExist(txtitemcode.Text)
                If exist = True Then
                    GoTo SaveDone
                End If
                ' This is reset so that a prdid with no product row inserts an empty name rather
                ' than the previous item's name.
                itemname = ""
                com = New OleDbCommand("select itemname from product where prdid=? ", con)
                com.Parameters.AddWithValue("@prdid", txtitemcode.Text)
                dr = com.ExecuteReader
                If dr.Read Then
                    itemname = dr.Item("itemname").ToString
                End If
                dr.Close()
                myid = FindNextNo("openstock")
                ' OleDb binds ? markers by position, not by name, so the five values must stay in
                ' the table's column order.
                com1 = New OleDbCommand("insert into openstock values (?,?,?,?,?) ", con)
                com1.Parameters.AddWithValue("@id", myid)
                com1.Parameters.AddWithValue("@prdid", txtitemcode.Text)
                com1.Parameters.AddWithValue("@itemname", itemname)
                ' A blank or non-numeric quantity makes CSng throw before the insert. No row is
                ' written, and the Catch skips the reset, so the form stays in edit mode.
                com1.Parameters.AddWithValue("@qty", CSng(txtqty.Text))
                com1.Parameters.AddWithValue("@openqty", CSng(txtqty.Text))
                com1.ExecuteNonQuery()

                CreateLedgerEntry(txtitemcode.Text, itemname, txtqty.Text, "Opening", myid, "Plus")
            End If
' This label is reached both after a refused duplicate and after a successful insert.
SaveDone:
            ClearText()
            EnableText(False)
            EnableButton(True)

            ShowGrid()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Save Error")
        End Try
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        Dim app As New excel.Application
        Try

            no = 1
            ' The base name is OpeningStock followed by day-month-year with no zero padding. str
            ' keeps this base for the numbered variants.
            filename = "OpeningStock" & "" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year
            str = filename
            deskpath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
            info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            ' For example, if the base .xls and base_1.xls both exist, the first pass tries _1 and
            ' sets no to 2, the second tries _2, which is free, and the loop stops.
            While info.Exists = True
                filename = str & "_" & no
                no = no + 1
                info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            End While
            filename = deskpath & "\" & filename & ".xls"
            Dim workbook As excel.Workbook = app.Workbooks.Add(System.Reflection.Missing.Value)
            Dim worksheet As excel.Worksheet = workbook.Sheets("sheet1")
            worksheet.Columns.ColumnWidth = 20
            worksheet.Range("A1").Value = "Item Code"
            worksheet.Range("B1").Value = "Item Name"
            worksheet.Range("C1").Value = "Quantity"

            ' Row 1 holds the headings, so data starts at row 2. The reader's columns 0 to 2
            ' follow the order of the select in query.
            k = 2
            com1 = New OleDbCommand(query, con)
            dr1 = com1.ExecuteReader
            While dr1.Read
                worksheet.Range("A" & k).Value = dr1.Item(0)
                worksheet.Range("B" & k).Value = dr1.Item(1)
                worksheet.Range("C" & k).Value = dr1.Item(2)
                k = k + 1
            End While
            dr1.Close()
            Dim _excelRange As excel.Range = worksheet.Range("A1", "C1")
            _excelRange.Font.Bold = True
            _excelRange.Font.Size = 12


            ' The file is saved and this instance quit, then the file is reopened in a new visible
            ' instance so the user sees the finished sheet.
            worksheet.SaveAs(filename)
            workbook.Close()
            app.Quit()

            app = New excel.Application
            app.Visible = True
            workbook = app.Workbooks.Open(filename)
            worksheet = workbook.Worksheets("Sheet1")
            worksheet.Activate()


        Catch ex As Exception
            ' A reader left open by a failure during the row loop is closed here, so later
            ' commands on con can run.
            If dr1 IsNot Nothing Then dr1.Close()
            app.Quit()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Export Error")
        End Try
    End Sub

    Private Sub cmdimport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdimport.Click


        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
        OpenFileDialog1.Filter = "Excel (*.xlsx;*.xls;)|*.xlsx;*.xls"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        str = OpenFileDialog1.FileName
        filename = str
        If str <> "" Then
            Try
                ' The comparison ignores case, so "Stock.XLSX" passes. A name with no dot makes
                ' LastIndexOf return -1, so the whole path is compared and is rejected.
                If str.Substring(str.LastIndexOf(".") + 1).ToLower = "xls" Or str.Substring(str.LastIndexOf(".") + 1).ToLower = "xlsx" Then

                    ReadExcel()
                    MsgBox("Opening Stock Imported from Excel File.", MsgBoxStyle.OkOnly, "Import")
                Else
                    MsgBox("Invalid File Type", MsgBoxStyle.OkOnly, "Invalid Type")
                End If
                ' The grid is refreshed even after an invalid file type.
                ShowGrid()
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, "Error in Import Click")
            End Try

        End If
    End Sub

    Private Sub ReadExcel()
        Dim app As New excel.Application
        Dim workbook As excel.Workbook = Nothing

        Try
            Dim arr(16) As String
            workbook = app.Workbooks.Open(filename)

            ' The sheet must be named Sheet1; otherwise the lookup throws and the import stops
            ' before any row is read.
            Dim worksheet As excel.Worksheet = workbook.Worksheets("Sheet1")

            k = 2
            ' Reading stops at the first row whose column A is empty, so rows below a gap are
            ' never imported.
            While (worksheet.Range("A" & k).Value IsNot Nothing)
                j = 65
                ' Reads columns A to H of the row into arr(0) to arr(7). Only the item code
                ' (column B), item name (column G) and quantity (column H) are used. A cell
                ' holding 0 keeps its 0.
                For i = 1 To 8
                    If (worksheet.Range(Chr(j) & k).Value IsNot Nothing) Then
                        arr(i - 1) = worksheet.Range(Chr(j) & k).Value
                    Else
                        arr(i - 1) = ""
                    End If

                    j = j + 1
                Next
                ' k is advanced before the duplicate check, so Continue While moves to the next
                ' row instead of rereading the same one forever.
                k = k + 1

                ' An item code that already has opening stock is refused, as Save refuses it.
                exist = False
                CheckExist(arr(1))
                If exist = True Then Continue While
                myid = FindNextNo("openstock")
                com1 = New OleDbCommand("insert into openstock values (?,?,?,?,?) ", con)
                com1.Parameters.AddWithValue("@id", myid)
                com1.Parameters.AddWithValue("@prdid", arr(1))
                com1.Parameters.AddWithValue("@itemname", arr(6))
                ' An empty quantity cell becomes "", which makes CSng throw. Rows inserted before
                ' that point stay in the table.
                com1.Parameters.AddWithValue("@qty", CSng(arr(7)))
                com1.Parameters.AddWithValue("@openqty", CSng(arr(7)))
                com1.ExecuteNonQuery()

                CreateLedgerEntry(arr(1), arr(6), arr(7), "Opening", myid, "Plus")
            End While

            ' Excel is closed only after the loop, so one instance serves the whole import.
            workbook.Close()
            app.Quit()

            worksheet = Nothing
            workbook = Nothing
            app = Nothing

            ShowGrid()

        Catch ex As Exception
            ' Before rethrowing, the workbook is closed and the Excel instance quit, so a failed
            ' import does not leave Excel running.
            If workbook IsNot Nothing Then workbook.Close()
            If app IsNot Nothing Then app.Quit()
            ' The caller reports the error instead of a finished import.
            Throw
        End Try

    End Sub
End Class
