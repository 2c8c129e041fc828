' Manages customer payment receipts on a Windows form. It lists stored receipts in a grid, adds
' and deletes them in a SQLite database, and posts a matching customer ledger entry for each add
' or delete. EnableButton and EnableText switch the form between a browsing mode and an entry
' mode, and ClearText resets the inputs between operations. Form-level fields carry state between
' handlers: context and myid pass from cmdadd_Click to cmdsave_Click, and myrecpt, recptdate and
' custid are set by a grid click and then read by CreatePDF. Clicking the grid's share column
' builds a receipt PDF, reads its text back, copies it to the clipboard and opens a send link with
' the customer's mobile number.
Imports System.Data.SQLite
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text.pdf.parser
Imports System.Web

Public Class Receipt
    ''' <summary>
    ''' context holds "Add" or "Edit", set by the matching button handlers, and cmdsave_Click
    ''' inserts only when it is "Add".
    ''' </summary>
    Dim query, context As String
    ''' <summary>
    ''' myid is the next receipt id taken in cmdadd_Click and is the id that cmdsave_Click inserts.
    ''' j receives the new row index in ShowGrid, while CreatePDF declares its own local j.
    ''' </summary>
    Dim myid, no, j As Integer
    Dim info As FileInfo
    ''' <summary>
    ''' custid is overwritten by the name lookup, by Save and by a grid click, so CreatePDF sees
    ''' whichever ran last. In the share path that is the grid click.
    ''' </summary>
    Dim custid As Integer
    Dim custbal As Single
    ''' <summary>
    ''' myrecpt and recptdate are copied from the clicked grid row before CreatePDF runs, and give
    ''' the receipt id and date printed on the PDF.
    ''' </summary>
    Dim myrecpt As Integer
    ''' <summary>
    ''' fname is CreatePDF's output: the full path of the written file, or empty when it failed.
    ''' </summary>
    Dim fname As String
    Dim recptdate As String
    Dim custmobile As String
    ''' <summary>
    ''' dc1 collects customer names for txtcustomername's autocomplete and is filled once, in
    ''' Receipt_Load.
    ''' </summary>
    Dim dc1 As New AutoCompleteStringCollection()
    ''' <summary>
    ''' Toggles between browsing, with add, edit, delete and export enabled, and entry, with save
    ''' and cancel enabled. The two groups are always set opposite to each other.
    ''' </summary>
    Private Sub EnableButton(ByVal enable As Boolean)
        cmdadd.Enabled = enable
        cmdsave.Enabled = Not enable
        cmddelete.Enabled = enable
        cmdedit.Enabled = enable
        cmdcancel.Enabled = Not enable
        cmdexcel.Enabled = enable

    End Sub

    ''' <summary>
    ''' txtid is left out, so its enabled state is not changed by this method.
    ''' </summary>
    Public Sub EnableText(ByVal enable As Boolean)
        txtcustomername.Enabled = enable
        txtdate.Enabled = enable
        dtpdate.Enabled = enable

        txtamount.Enabled = enable
        cmbpayment.Enabled = enable
        txtaccountname.Enabled = enable

        txtaccountno.Enabled = enable
        txtreference.Enabled = enable
    End Sub
    ''' <summary>
    ''' Moves the picker to today but empties txtdate, so a date reaches txtdate only when the
    ''' picker is closed or text is typed.
    ''' </summary>
    Public Sub ClearText()
        txtid.Clear()
        txtcustomername.Clear()
        txtdate.Clear()
        dtpdate.Value = Now.Date
        txtamount.Clear()
        txtaccountname.Clear()
        txtaccountno.Clear()
        txtreference.Clear()
        cmbpayment.Text = ""

    End Sub

    ''' <summary>
    ''' Appends every customer name, in alphabetical order, to the given collection. Calling it
    ''' twice on the same collection adds the names again.
    ''' </summary>
    Sub FillCustName(ByVal dc As AutoCompleteStringCollection)
        Dim da As SQLiteDataAdapter
        Dim ds As DataSet = New DataSet
        da = New SQLiteDataAdapter("select cust_namenew from customer order by cust_namenew", scon)
        da.Fill(ds)

        For Each row As DataRow In ds.Tables(0).Rows
            dc.Add(row(0).ToString())
        Next

    End Sub

    Private Sub ShowGrid()
        Try

            ' The grid reuses the query text set in Receipt_Load. An error leaves the grid cleared
            ' or partly filled, and is shown.
            DgvReceipt.Rows.Clear()
            scom1 = New SQLiteCommand(query, scon)
            sdr1 = scom1.ExecuteReader
            While sdr1.Read
                With DgvReceipt
                    ' j is the new row's index. Cells 0 to 8 follow the select's column order, and
                    ' the amount gets one decimal, so 1234.56 shows as 1,234.6 in a culture that
                    ' groups thousands with commas.
                    j = .Rows.Add
                    .Rows(j).Cells(0).Value = sdr1("id")
                    .Rows(j).Cells(1).Value = sdr1("receipt_date")
                    .Rows(j).Cells(2).Value = sdr1("ladgercust_id")
                    .Rows(j).Cells(3).Value = sdr1("cust_name")
                    .Rows(j).Cells(4).Value = FormatNumber(sdr1("amount"), 1)
                    .Rows(j).Cells(5).Value = sdr1("paymethod")
                    .Rows(j).Cells(6).Value = sdr1("accountNo")
                    .Rows(j).Cells(7).Value = sdr1("accountname")
                    .Rows(j).Cells(8).Value = sdr1("referencetext")
                End With
            End While
            sdr1.Close()
        Catch ex As Exception
            If sdr1 IsNot Nothing Then sdr1.Close()
            MsgBox(ex.Message, , "Show Grid Error")
        End Try
    End Sub

    Private Sub Receipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' The query is kept in a field so every later ShowGrid call, after save, delete or
            ' cancel, reloads the same full list ordered by id.
            query = "select id,receipt_date,ladgercust_id,cust_name,amount,paymethod,AccountNo,AccountName,referencetext from receipt order by id"
            ShowGrid()
            ' The autocomplete list is loaded only here, so customers added while the form is open
            ' are not suggested until it is reopened.
            FillCustName(dc1)
            txtcustomername.AutoCompleteCustomSource = dc1
            EnableText(False)
            EnableButton(True)
            ' ClearText runs last so the form opens empty, with the picker set to today.
            ClearText()
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace + ex.ToString, , "Error in Load")
        End Try

    End Sub

    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        Try
            EnableText(True)
            EnableButton(False)
            ClearText()
            context = "Add"
            ' The next id is kept in myid as well as shown in txtid. cmdsave_Click inserts myid,
            ' not the text box value.
            myid = FindNextNo("receipt")
            txtid.Text = myid
            txtdate.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try


            ' The ledger entry that Save created is reversed before the receipt is deleted.
            scom1 = New SQLiteCommand("select ladgercust_id,cust_name,amount from receipt where id=@id", scon)
            scom1.Parameters.AddWithValue("@id", txtid.Text)
            sdr1 = scom1.ExecuteReader()
            If sdr1.Read Then
                ' The amount comes from the stored row, so the reversal uses the amount that was
                ' saved, not what is on screen.
                Dim rid As Integer = sdr1(0), rname As String = sdr1(1).ToString, ramount As Double = sdr1(2)
                sdr1.Close()
                ' "Minus" undoes the "Plus" entry written by cmdsave_Click. If no row matches the
                ' id, no ledger entry is made and the delete below affects no rows.
                CreateCustLedgerEntry(rid, rname, ramount, "Receipt--Delete", txtid.Text, "Minus", "")
            End If
            sdr1.Close()
            scom1 = New SQLiteCommand("delete from receipt where id=@id", scon)
            scom1.Parameters.AddWithValue("@id", txtid.Text)
            scom1.ExecuteNonQuery()

            ClearText()

        Catch ex As Exception
            MsgBox(ex.Message, , "Delete Error")
        End Try
        ' This call sits after the Try block, so the grid is refreshed whether or not the delete
        ' succeeded.
        ShowGrid()
    End Sub

    Private Sub dgreceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        ClearText()
        EnableButton(True)
        EnableText(False)
        ShowGrid()
    End Sub

    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        ' Edit only unlocks the fields, and the values loaded in them stay as they are.
        context = "Edit"
        EnableText(True)
        EnableButton(False)
        txtcustomername.Focus()
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            ' Proper-casing comes before the lookup, so "new york traders" becomes "New York
            ' Traders". FindCustId needs an exact match, so a customer stored with different
            ' casing is not found.
            txtcustomername.Text = StrConv(txtcustomername.Text, VbStrConv.ProperCase)

            ' With an empty id nothing is written, but the form is still reset below.
            If Not txtid.Text = "" Then
                If context = "Add" Then
                    ' FindCustId returns 0 when no customer name matches, and such a receipt is
                    ' refused.
                    custid = FindCustId(txtcustomername.Text)
                    ' Exit Sub leaves the form in entry mode, so the name can be corrected and
                    ' saved again.
                    If custid = 0 Then
                        MsgBox("Customer Not Found", , "Not Exist")
                        Exit Sub
                    End If
                    ' The insert gives no column list, so the values must follow the receipt
                    ' table's column order: date, name, customer id, amount, method, account name,
                    ' account number, reference, id.
                    scom1 = New SQLiteCommand("insert into receipt values (@date,@custname," & _
                                                   "@custid,@amount,@paymethod,@accountname," & _
                                                   "@accountno,@reference,@id) ", scon)
                    scom1.Parameters.AddWithValue("@date", txtdate.Text)
                    scom1.Parameters.AddWithValue("@custname", txtcustomername.Text)
                    scom1.Parameters.AddWithValue("@custid", custid)
                    scom1.Parameters.AddWithValue("@amount", txtamount.Text)
                    scom1.Parameters.AddWithValue("@paymethod", cmbpayment.Text)
                    scom1.Parameters.AddWithValue("@accountname", txtaccountname.Text)
                    scom1.Parameters.AddWithValue("@accountno", txtaccountno.Text)
                    scom1.Parameters.AddWithValue("@reference", txtreference.Text)
                    scom1.Parameters.AddWithValue("@id", myid)
                    scom1.ExecuteNonQuery()
                    ' The ledger entry is written after the insert. If this call throws, the
                    ' receipt row stays, the error is shown, and the form remains in entry mode.
                    CreateCustLedgerEntry(custid, txtcustomername.Text, txtamount.Text, "Receipt", txtid.Text, "Plus", txtreference.Text)
                Else

                End If

            End If
            ' The reset and reload run only when no exception occurred, because any error jumps to
            ' the Catch and leaves the fields unlocked.
            ClearText()
            EnableText(False)
            EnableButton(True)
            ShowGrid()
        Catch ex As Exception
            MsgBox(ex.Message, , "Save Error")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the id of the first customer whose stored name equals custname exactly, or 0 when
    ''' none does. Callers treat 0 as not found.
    ''' </summary>
    Function FindCustId(ByVal custname As String) As Integer
        FindCustId = 0
        scom5 = New SQLiteCommand("select id from customer where cust_namenew=@custname ", scon)
        scom5.Parameters.AddWithValue("@custname", custname)
        sdr5 = scom5.ExecuteReader()
        If sdr5.Read Then
            FindCustId = sdr5("id")

        End If
        sdr5.Close()

    End Function


    ''' <summary>
    ''' Shows the typed customer's ledger balance when the name box loses focus. Any error is
    ''' ignored, so the label can keep an earlier customer's value.
    ''' </summary>
    Private Sub txtcustomername_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcustomername.LostFocus
        Try

            ' custid is reset first, so an empty name leaves it at 0 and leaves the label
            ' unchanged.
            custid = 0
            If Not txtcustomername.Text = "" Then
                custid = FindCustId(txtcustomername.Text)

                scom5 = New SQLiteCommand("select * from custbalance where custid=" & custid, scon)
                sdr5 = scom5.ExecuteReader()
                ' With no balance row for the id the label shows 0. Otherwise it shows the closing
                ' balance from the first row.
                If Not sdr5.HasRows Then
                    custbal = 0
                Else
                    If sdr5.Read Then
                        custbal = sdr5("custclosing_bal")
                    End If
                End If
                sdr5.Close()
                lblledger.Text = "Ledger Balance : " & custbal

            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub dtpdate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpdate.CloseUp

        ' The picker's display text becomes txtdate, the value cmdsave_Click stores, so the stored
        ' date takes the picker's display format.
        txtdate.Text = dtpdate.Text

    End Sub

    Private Sub DgvReceipt_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvReceipt.CellClick
        ' Only clicks on column 9 of a data row start the share flow. RowIndex is -1 for the
        ' header, which is excluded.
        If e.ColumnIndex = 9 AndAlso e.RowIndex >= 0 Then
            ' Cells 0, 1 and 2 hold the id, date and customer id as ShowGrid filled them. These
            ' fields are what CreatePDF reads.
            myrecpt = DgvReceipt.Rows(e.RowIndex).Cells(0).Value
            recptdate = DgvReceipt.Rows(e.RowIndex).Cells(1).Value
            custid = DgvReceipt.Rows(e.RowIndex).Cells(2).Value
            ' CreatePDF shows its own errors and then leaves fname empty.
            CreatePDF()
            If fname = "" Then Exit Sub
            ' read back the text of the receipt PDF just created
            Dim pdfReader = New PdfReader(fname)
            Dim sb = New System.Text.StringBuilder()
            ' loop through each page of the PDF file
            For page As Integer = 1 To pdfReader.NumberOfPages
                sb.Append(PdfTextExtractor.GetTextFromPage(pdfReader, page))
            Next
            scom1 = New SQLiteCommand("select * from customer where id=" & custid, scon)
            sdr1 = scom1.ExecuteReader()
            custmobile = ""
            While sdr1.Read
                ' If several rows match, the last one wins. If none match, custmobile stays empty.
                custmobile = sdr1("cust_mobilenew").ToString
            End While
            sdr1.Close()
            ' The same text is put on the clipboard and passed URL-encoded in the link, so spaces
            ' and line breaks stay inside one link argument.
            Clipboard.SetDataObject(sb.ToString)
            ' The phone number is the fixed prefix followed by custmobile. With no matching
            ' customer row it is the prefix alone.
            Process.Start("whatsapp://send?phone=91" + custmobile + "&text=" + HttpUtility.UrlEncode(sb.ToString))
        End If
    End Sub

    Private Sub CreatePDF()
        Try

            Dim f1 = BaseFont.CreateFont(BaseFont.TIMES_BOLD, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
            Dim f2 = BaseFont.CreateFont(BaseFont.TIMES_ROMAN, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
            Dim myparagraph As iTextSharp.text.Paragraph
            Dim mycell As PdfPCell
            Dim j As Integer = 1

            ' The base name is day-month-year_receiptId without zero padding. For example, receipt
            ' 42 on day 5 of month 3 gives 5-3-<year>_42.
            fname = Now.Day & "-" & Now.Month.ToString & "-" & Now.Year & "_" & myrecpt
            Dim fn As String = fname
            Dim info As New FileInfo(AppPath + "\Receipt\" & fname & ".pdf")

            ' finding a free file name within the Receipt folder, like name_1, name_2
            Do While info.Exists
                ' j starts at 1, so the first clash tries name_1, then name_2, until a free name
                ' is found. fn keeps the base so suffixes do not pile up.
                fname = fn & "_" & j
                j += 1
                info = New FileInfo(AppPath + "\Receipt\" & fname & ".pdf")
            Loop
            ' fname now holds the full path, which DgvReceipt_CellClick reads back after this
            ' method returns.
            fname = AppPath + "\Receipt\" & fname & ".pdf"

            Dim doc As iTextSharp.text.Document
            ' The page is PrintPaperSize times 72 points wide and 250 points tall, with 5-point
            ' margins. A value of 3 gives a page 216 points wide.
            doc = New iTextSharp.text.Document(New iTextSharp.text.Rectangle(PrintPaperSize * 72, 250), 5, 5, 5, 5)
            ' The writer takes the FileStream, and doc.Close below finishes writing the file.
            PdfWriter.GetInstance(doc, New FileStream(fname, FileMode.Create))
            doc.Open()
            scom3 = New SQLiteCommand("select * from appsetting", scon)
            sdr3 = scom3.ExecuteReader()
            ' Only the first appsetting row supplies the store name and address header. With no
            ' row, the header is left out.
            If sdr3.Read Then
                myparagraph = New iTextSharp.text.Paragraph(sdr3.Item("store_name").ToString(), New iTextSharp.text.Font(f1, 11))
                myparagraph.Alignment = iTextSharp.text.Element.ALIGN_LEFT
                doc.Add(myparagraph)
                myparagraph = New iTextSharp.text.Paragraph(sdr3.Item("street1").ToString() & " " & sdr3.Item("street2").ToString() & " " & sdr3.Item("suburb").ToString() & " " & sdr3.Item("city").ToString() & " " & sdr3.Item("state").ToString(), New iTextSharp.text.Font(f2, 11))
                myparagraph.Alignment = iTextSharp.text.Element.ALIGN_LEFT
                doc.Add(myparagraph)

            End If
            sdr3.Close()
            'Adding Receipt ID and receipt details table
            doc.Add(New iTextSharp.text.Paragraph("Receipt ID : " & myrecpt & "                                                  Date :" & Format(recptdate, "short date"), New iTextSharp.text.Font(f2, 10)))
            myparagraph = New iTextSharp.text.Paragraph("---------------------------------------------------------------------------------", New iTextSharp.text.Font(f2, 10))
            myparagraph.Alignment = iTextSharp.text.Element.ALIGN_CENTER
            doc.Add(myparagraph)
            Dim PdfTable As New PdfPTable(2)
            'fix the absolute width of the table
            Dim relativewidths As Single() = {125, 160}
            ' The relative widths 125:160 give the label column about 44% of the table width.
            PdfTable.SetWidths(relativewidths)
            PdfTable.WidthPercentage = 100
            ' TotalWidth is the page width minus the two 5-point margins, and LockedWidth makes it
            ' override WidthPercentage. With a value of 3 the table is 206 points wide.
            PdfTable.TotalWidth = (PrintPaperSize * 72) - 10
            PdfTable.LockedWidth = True
            scom2 = New SQLiteCommand("select * from receipt where id=" & myrecpt & " order by id", scon)
            sdr2 = scom2.ExecuteReader()
            ' Each matching receipt row adds six label and value pairs, all borderless. Labels use
            ' alignment 2 (right) and values use 0 (left).
            While sdr2.Read
                mycell = New PdfPCell(New iTextSharp.text.Phrase("Received From :", New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 2
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase(sdr2.Item("Cust_name").ToString(), New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 0
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase("Payment Method :", New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 2
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase(sdr2.Item("paymethod").ToString(), New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 0
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase("Paid Amount :", New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 2
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                ' The paid amount is printed with two decimals, unlike the one decimal shown in
                ' the grid.
                mycell = New PdfPCell(New iTextSharp.text.Phrase(FormatNumber(sdr2.Item("amount").ToString(), 2), New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 0
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase("Account Name :", New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 2
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase(sdr2.Item("accountname").ToString(), New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 0
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase("Account No :", New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 2
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase(sdr2.Item("accountno").ToString(), New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 0
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase("Transaction Reference Text :", New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 2
                mycell.Border = 0
                PdfTable.AddCell(mycell)
                mycell = New PdfPCell(New iTextSharp.text.Phrase(sdr2.Item("referencetext").ToString(), New iTextSharp.text.Font(f2, 10)))
                mycell.HorizontalAlignment = 0
                mycell.Border = 0
                PdfTable.AddCell(mycell)
            End While
            sdr2.Close()


            scom4 = New SQLiteCommand("select * from custbalance where custid=" & custid, scon)
            sdr4 = scom4.ExecuteReader()
            While sdr4.Read

                ' A positive closing balance is printed with Cr, and any other value, zero
                ' included, with Dr, always as an absolute amount. So 150 gives 150.00 Cr and -80
                ' gives 80.00 Dr.
                If sdr4("custclosing_bal") > 0 Then
                    mycell = New PdfPCell(New iTextSharp.text.Phrase("Total Outstanding Balance :", New iTextSharp.text.Font(f2, 10)))
                    mycell.HorizontalAlignment = 2
                    mycell.Border = 0
                    PdfTable.AddCell(mycell)
                    mycell = New PdfPCell(New iTextSharp.text.Phrase(FormatNumber(Math.Abs(sdr4("custclosing_bal")).ToString, 2) & " Cr", New iTextSharp.text.Font(f2, 10)))
                    mycell.HorizontalAlignment = 0
                    mycell.Border = 0
                    PdfTable.AddCell(mycell)
                Else
                    mycell = New PdfPCell(New iTextSharp.text.Phrase("Total Outstanding Balance :", New iTextSharp.text.Font(f2, 10)))
                    mycell.HorizontalAlignment = 2
                    mycell.Border = 0
                    PdfTable.AddCell(mycell)
                    mycell = New PdfPCell(New iTextSharp.text.Phrase(FormatNumber(Math.Abs(sdr4("custclosing_bal")).ToString, 2) & " Dr", New iTextSharp.text.Font(f2, 10)))
                    mycell.HorizontalAlignment = 0
                    mycell.Border = 0
                    PdfTable.AddCell(mycell)
                End If
            End While
            sdr4.Close()

            ' The table goes into the document only after the receipt rows and the balance row
            ' have all been added to it.
            doc.Add(PdfTable)
            myparagraph = New iTextSharp.text.Paragraph("______________________", New iTextSharp.text.Font(f2, 10))
            myparagraph.Alignment = iTextSharp.text.Element.ALIGN_RIGHT
            doc.Add(myparagraph)
            myparagraph = New iTextSharp.text.Paragraph("Approved Signature", New iTextSharp.text.Font(f2, 10))
            myparagraph.Alignment = iTextSharp.text.Element.ALIGN_RIGHT
            doc.Add(myparagraph)

            doc.Close()
            doc = Nothing
        Catch ex As Exception
            fname = ""
            MsgBox(ex.Message, , "Receipt PDF Error")
        End Try

    End Sub

End Class
