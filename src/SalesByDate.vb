' A Windows form lists daily sales totals for a chosen date range and can export the list to an
' Excel file on the desktop. Closing either date picker copies its text into a text box, and the
' search reads only those text boxes. Search steps one day at a time, runs queries against the
' sale table through the shared connection con and the command and reader variables, and adds one
' grid row for each day. Export copies the grid into a worksheet, saves it under a free file name,
' then reopens it in a visible Excel window.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Office.Interop

Public Class SalesByDate
    ''' <summary>
    ''' Holds the first column of the first appsetting row, read when the form loads.
    ''' </summary>
    Dim curstr As String
    Dim no As Integer
    ''' <summary>
    ''' j is the index of the last grid row added by the search, and the record count is taken from
    ''' it. i walks the grid rows during export and k walks the sheet rows.
    ''' </summary>
    Dim i, j, k As Integer
    ''' <summary>
    ''' str keeps the base file name so numbered suffixes can be added to it, while filename ends up
    ''' as the full path.
    ''' </summary>
    Dim str, filename, deskpath As String
    Dim info As FileInfo

    ''' <summary>
    ''' Once the text boxes are empty, a search fails in CDate and shows its error until dates are
    ''' picked again.
    ''' </summary>
    Private Sub ClearText()
        dtpdatefrom.Text = Now.Date
        dtpdateto.Text = Now.Date
        txtdatefrom.Clear()
        txtdateto.Clear()
    End Sub

    Private Sub SalesByDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearText()
        ' Only the first row is read, so curstr stays Nothing if appsetting is empty.
        com1 = New OleDbCommand("select msymbol from appsetting", con)
        dr1 = com1.ExecuteReader
        If dr1.Read Then
            curstr = dr1(0)
        End If
        dr1.Close()
    End Sub
    Private Sub dtpdatefrom_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpdatefrom.CloseUp
        txtdatefrom.Text = dtpdatefrom.Text
    End Sub
    Private Sub dtpdateto_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpdateto.CloseUp
        txtdateto.Text = dtpdateto.Text
    End Sub
    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        Try
            dgvsales.Rows.Clear()
            ' Starting at -1 makes the label read "0 Records" when the from-date is after the
            ' to-date and the loop never runs.
            j = -1
            Dim s As String = txtdatefrom.Text
            ' The end is one day past the to-date so that the strict comparison still includes the
            ' to-date. For example, a range of 1 to 3 March gives an end of 4 March, and the loop
            ' runs for the 1st, 2nd and 3rd.
            Dim e1 As String = CDate(txtdateto.Text).AddDays(1)
            While CDate(s) < CDate(e1)
                com1 = New OleDbCommand("select invoicedate,sum(sub_total),sum(qty_total),sum(discount_total),sum(tax_total),sum(grand_total) from sale where invoicedate=? group by invoicedate ", con)
                com1.Parameters.Add("?", OleDbType.Date).Value = CDate(s)
                dr1 = com1.ExecuteReader
                If dr1.Read Then
                    j = dgvsales.Rows.Add()
                    ' The date cell gets s as text. For the first day this is the picker text, and
                    ' for later days it is the date turned back into a string.
                    dgvsales.Rows(j).Cells(0).Value = s
                    ' Money columns are formatted to one decimal place, while the quantity total
                    ' is copied unformatted.
                    dgvsales.Rows(j).Cells(1).Value = FormatNumber(dr1(1), 1)
                    dgvsales.Rows(j).Cells(2).Value = dr1(2)
                    dgvsales.Rows(j).Cells(3).Value = FormatNumber(dr1(3), 1)
                    dgvsales.Rows(j).Cells(4).Value = FormatNumber(dr1(4), 1)
                    dgvsales.Rows(j).Cells(5).Value = FormatNumber(dr1(5), 1)
                    ' Cash and Card totals come from separate grouped queries. A day with no sales
                    ' of that type returns no row and shows "-".
                    com2 = New OleDbCommand("select sum(grand_total) from sale where invoicedate=? and custname='Cash'  group by custname ", con)
                    com2.Parameters.Add("?", OleDbType.Date).Value = CDate(s)
                    dr2 = com2.ExecuteReader
                    If dr2.Read Then
                        dgvsales.Rows(j).Cells(6).Value = FormatNumber(dr2(0), 1)
                    Else
                        dgvsales.Rows(j).Cells(6).Value = "-"
                    End If
                    dr2.Close()

                    com2 = New OleDbCommand("select sum(grand_total) from sale where invoicedate=? and custname='Card'  group by custname ", con)
                    com2.Parameters.Add("?", OleDbType.Date).Value = CDate(s)
                    dr2 = com2.ExecuteReader
                    If dr2.Read Then
                        dgvsales.Rows(j).Cells(7).Value = FormatNumber(dr2(0), 1)
                    Else
                        dgvsales.Rows(j).Cells(7).Value = "-"
                    End If
                    dr2.Close()
                Else
                    ' Days without sales still get a row of dashes, so the grid has one row for
                    ' each calendar day in the range.
                    j = dgvsales.Rows.Add()
                    dgvsales.Rows(j).Cells(0).Value = s
                    dgvsales.Rows(j).Cells(1).Value = "-"
                    dgvsales.Rows(j).Cells(2).Value = "-"
                    dgvsales.Rows(j).Cells(3).Value = "-"
                    dgvsales.Rows(j).Cells(4).Value = "-"
                    dgvsales.Rows(j).Cells(5).Value = "-"
                    dgvsales.Rows(j).Cells(6).Value = "-"
                    dgvsales.Rows(j).Cells(7).Value = "-"
                End If
                dr1.Close()
                s = CDate(s).AddDays(1)
            End While
            ' Each day adds exactly one row, so j + 1 equals the number of rows.
            lblcount.Text = j + 1 & " Records"
        Catch ex As Exception
            ' Readers are closed before the message is shown, so neither one stays open for later
            ' commands.
            If dr2 IsNot Nothing Then dr2.Close()
            If dr1 IsNot Nothing Then dr1.Close()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Search Error")
        End Try
    End Sub

    Private Sub cmdclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click
        ClearText()
        dgvsales.Rows.Clear()
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        Dim xlapp As Excel.Application
        Dim xlbk As Excel.Workbook
        Dim xlsheet As Excel.Worksheet
        Dim xlrange As Excel.Range
        Dim misValue As Object

        Try
            no = 1
            filename = "SalesTotalByDate" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year
            str = filename
            deskpath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            info = New IO.FileInfo(deskpath & "\" & filename & ".xls")
            ' If the file exists, the name gets _1, then _2, and so on, until the path is free.
            Do While info.Exists = True
                filename = str & "_" & no
                no += 1
                info = New IO.FileInfo(deskpath & "\" & filename & ".xls")
            Loop
            filename = deskpath & "\" & filename & ".xls"

            xlapp = New Excel.Application
            misValue = System.Reflection.Missing.Value
            xlbk = xlapp.Workbooks.Add()
            xlsheet = xlbk.Sheets("sheet1")
            xlsheet.Columns.ColumnWidth = 12

            xlsheet.Range("A1").Value = "Date"
            xlsheet.Range("B1").Value = "Sub Total"
            xlsheet.Range("C1").Value = "Qty Total"
            xlsheet.Range("D1").Value = "Discount Total"
            xlsheet.Range("E1").Value = "GST Total"
            xlsheet.Range("F1").Value = "Grand Total"
            xlsheet.Range("G1").Value = "Cash"
            xlsheet.Range("H1").Value = "Card"
            ' Row 1 holds the headers, so the data starts at sheet row 2.
            k = 2
            For i = 0 To dgvsales.Rows.Count - 1
                ' Cells receive the grid's already formatted text, including the "-" placeholders.
                xlsheet.Range("A" & k).Value = dgvsales.Rows(i).Cells(0).Value
                xlsheet.Range("B" & k).Value = dgvsales.Rows(i).Cells(1).Value
                xlsheet.Range("C" & k).Value = dgvsales.Rows(i).Cells(2).Value
                xlsheet.Range("D" & k).Value = dgvsales.Rows(i).Cells(3).Value
                xlsheet.Range("E" & k).Value = dgvsales.Rows(i).Cells(4).Value
                xlsheet.Range("F" & k).Value = dgvsales.Rows(i).Cells(5).Value
                xlsheet.Range("G" & k).Value = dgvsales.Rows(i).Cells(6).Value
                xlsheet.Range("H" & k).Value = dgvsales.Rows(i).Cells(7).Value
                k += 1
            Next

            xlrange = xlsheet.Range("A1", "H1")
            xlrange.Font.Bold = True
            xlrange.Font.Size = 12

            ' After saving, this Excel instance is closed and a new visible one opens the saved
            ' file for the user.
            xlsheet.SaveAs(filename)
            xlbk.Close()
            xlapp.Quit()

            xlapp = New Excel.Application
            xlapp.Visible = True
            xlbk = xlapp.Workbooks.Open(filename) 'file to open
            xlsheet = xlbk.Worksheets("Sheet1")
            CType(xlsheet, Excel._Worksheet).Activate()
        Catch ex As Exception
        End Try
    End Sub

End Class
