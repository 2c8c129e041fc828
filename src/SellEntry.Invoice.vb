' Builds a receipt-style PDF bill for the sale in myid, sends it to the shell's PDF handler for
' printing, and runs the sale form's customer lookup and category buttons. CreatePDF picks a free
' file name under AppPath\Invoice and calls one layout routine based on PrintPaperSize. The layout
' routines read the appsetting, sale and saleproduct tables through the shared connection scon.
' The scom1/sdr1 command and reader fields are shared by the invoice writer, both customer lookups
' and CreateCategoryPanel. The two LostFocus handlers fill the customer fields and mycustid from
' the customer table, and each category button sets MSCatName before FillItems runs.
Imports System.IO
Imports System.Data.SQLite
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class SellEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the bill for 4-inch paper to fname. The page is PrintPaperSize * 72 points wide,
    ''' because PDF points are 1/72 inch, so it is 288 points when this routine is chosen. The page
    ''' height grows with the number of item rows.
    ''' </summary>
    Private Sub PDF_Papersize4(ByVal fname As String)
        Dim Width1() As Single
        Dim ftype, ftype1 As BaseFont
        Dim tblDetailInfo As PdfPTable
        Dim rcell As PdfPCell
        Dim paracurrent As Paragraph
        Dim tableheight As Integer
        ' Both faces are standard built-in PDF fonts with Cp1252 encoding, so no font data goes
        ' into the file. The bold face is used for headings and the roman face for body text.
        ftype = BaseFont.CreateFont("Times-Bold", "Cp1252", BaseFont.NOT_EMBEDDED)
        ftype1 = BaseFont.CreateFont("Times-Roman", "Cp1252", BaseFont.NOT_EMBEDDED)
        scom1 = New SQLiteCommand("select count(*) from saleproduct where sale=" & myid & "", scon)
        Dim w As Integer
        w = scom1.ExecuteScalar
        ' Zero to two items give 430 points. From three items on, the height is 380 + 20 per item,
        ' so 5 items give 480. The formula alone would give 420 at two items, which is why the 430
        ' floor covers small bills.
        If w <= 2 Then tableheight = 430 Else tableheight = 380 + (w * 20)
        ' Set left, right, top and  bottom margins
        Dim pdfdoc = New Document(New Rectangle(PrintPaperSize * 72, tableheight), 5.0F, 5.0F, 5.0F, 5.0F)
        ' Create a PdfWriter for our output file
        PdfWriter.GetInstance(pdfdoc, New FileStream(fname, FileMode.Create))
        pdfdoc.Open()
        ' The first appsetting row supplies the store header. sdr3 is left open on purpose,
        ' because the footer further down reads more columns from the same row.
        scom3 = New SQLiteCommand("select * from appsetting", scon)
        sdr3 = scom3.ExecuteReader
        If sdr3.Read Then
            paracurrent = New Paragraph("" & sdr3!store_name.ToString, New Font(ftype, 10))
            paracurrent.Alignment = Element.ALIGN_CENTER
            pdfdoc.Add(paracurrent)
            ' The address parts are joined with single spaces whether or not they are empty, so
            ' blank parts leave extra spaces in the line.
            paracurrent = New Paragraph("" & sdr3!street1.ToString & " " & sdr3!street2.ToString & " " & sdr3!suburb.ToString & " " & sdr3!city.ToString & " " & sdr3!state.ToString, New Font(ftype1, 10))
            paracurrent.Alignment = Element.ALIGN_CENTER
            pdfdoc.Add(paracurrent)

        End If
        ' Everything from the customer lines to the footer sits inside this If. When no sale row
        ' matches myid, the PDF holds only the store header.
        scom1 = New SQLiteCommand("select * from sale where id=" & myid & "", scon)
        sdr1 = scom1.ExecuteReader
        If sdr1.Read Then
            ' Each customer line is printed only when its column is non-empty, so a walk-in sale
            ' shows no customer block at all.
            If Not sdr1!cust_name.ToString = "" Then
                paracurrent = New Paragraph("Customer Name : " & sdr1!cust_name.ToString, New Font(ftype1, 10))
                paracurrent.Alignment = Element.ALIGN_LEFT
                pdfdoc.Add(paracurrent)
            End If
            If Not sdr1!cust_mobile.ToString = "" Then
                paracurrent = New Paragraph("Mobile :" & sdr1!cust_mobile.ToString, New Font(ftype1, 10))
                paracurrent.Alignment = Element.ALIGN_LEFT
                pdfdoc.Add(paracurrent)
            End If
            If Not sdr1!custAddress.ToString = "" Then
                paracurrent = New Paragraph("Address :" & sdr1!custaddress.ToString, New Font(ftype1, 10))
                paracurrent.Alignment = Element.ALIGN_LEFT
                pdfdoc.Add(paracurrent)
            End If


            paracurrent = New Paragraph("Invoice ID : " & sdr1!bill_id.ToString, New Font(ftype1, 10))
            paracurrent.Alignment = Element.ALIGN_LEFT
            pdfdoc.Add(paracurrent)

            paracurrent = New Paragraph("Date :" & Format(sdr1!payment_date.ToString, "short date"), New Font(ftype1, 10))
            paracurrent.Alignment = Element.ALIGN_LEFT
            pdfdoc.Add(paracurrent)

            paracurrent = New Paragraph("---------------------------------------------------------------------------------", New Font(ftype1, 10))
            paracurrent.Alignment = Element.ALIGN_CENTER
            pdfdoc.Add(paracurrent)

            ' The header table is one row of four bold column titles. The widths 86:40:40:40 are
            ' relative, so at size 4 the locked total of 278 points (288 minus the 5-point left
            ' and right margins) gives about 116 points to Item and about 54 points to each other
            ' column.
            tblDetailInfo = New PdfPTable(4)
            Width1 = New Single(3) {86, 40, 40, 40}
            tblDetailInfo.SetWidths(Width1)
            tblDetailInfo.WidthPercentage = 100
            tblDetailInfo.TotalWidth = PrintPaperSize * 72 - 10
            ' LockedWidth makes TotalWidth take effect instead of WidthPercentage.
            tblDetailInfo.LockedWidth = True

            rcell = New PdfPCell(New Phrase("Item", New Font(ftype, 10, Me.Font.Bold)))
            rcell.HorizontalAlignment = Element.ALIGN_CENTER
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("Qty", New Font(ftype, 10, Me.Font.Bold)))
            rcell.HorizontalAlignment = Element.ALIGN_CENTER
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("Rate", New Font(ftype, 10, Me.Font.Bold)))
            rcell.HorizontalAlignment = Element.ALIGN_CENTER
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("Total", New Font(ftype, 10, Me.Font.Bold)))
            rcell.HorizontalAlignment = Element.ALIGN_CENTER
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            pdfdoc.Add(tblDetailInfo)

            paracurrent = New Paragraph("---------------------------------------------------------------------------------", New Font(ftype1, 10))
            paracurrent.Alignment = Element.ALIGN_CENTER
            pdfdoc.Add(paracurrent)

            ' The item table is rebuilt with the same widths so that its columns line up under the
            ' header table.
            tblDetailInfo = New PdfPTable(4)
            Width1 = New Single(3) {86, 40, 40, 40}
            tblDetailInfo.SetWidths(Width1)
            tblDetailInfo.WidthPercentage = 100
            tblDetailInfo.TotalWidth = PrintPaperSize * 72 - 10
            tblDetailInfo.LockedWidth = True

            ' Sorting by id lists the items in the order their rows were stored. Each row adds
            ' four cells in the same column order as the header.
            scom2 = New SQLiteCommand("select * from saleproduct where sale=" & myid & " order by id", scon)
            sdr2 = scom2.ExecuteReader

            Do While (sdr2.Read())

                rcell = New PdfPCell(New Phrase(sdr2!item_name.ToString + " " + sdr2!extrainfo.ToString, New Font(ftype1, 10)))
                rcell.HorizontalAlignment = Element.ALIGN_CENTER
                rcell.Border = 0
                tblDetailInfo.AddCell(rcell)

                ' FormatNumber gives two decimals in the current culture, so a stored quantity of
                ' 1.5 prints as "1.50" followed by the base unit name.
                rcell = New PdfPCell(New Phrase(FormatNumber(sdr2!item_qty.ToString, 2) + " " + sdr2!baseunitname.ToString, New Font(ftype1, 10)))
                rcell.HorizontalAlignment = Element.ALIGN_CENTER
                rcell.Border = 0
                tblDetailInfo.AddCell(rcell)


                rcell = New PdfPCell(New Phrase(FormatNumber(sdr2!item_price.ToString, 2), New Font(ftype1, 10)))
                rcell.HorizontalAlignment = Element.ALIGN_CENTER
                rcell.Border = 0
                tblDetailInfo.AddCell(rcell)

                rcell = New PdfPCell(New Phrase(FormatNumber(sdr2!item_ttl_price.ToString, 2), New Font(ftype1, 10)))
                rcell.HorizontalAlignment = Element.ALIGN_CENTER
                rcell.Border = 0
                tblDetailInfo.AddCell(rcell)
            Loop
            sdr2.Close()
            pdfdoc.Add(tblDetailInfo)

            paracurrent = New Paragraph("---------------------------------------------------------------------------------", New Font(ftype1, 10))
            paracurrent.Alignment = Element.ALIGN_CENTER
            pdfdoc.Add(paracurrent)

            ' This table has no SetWidths call, so its four columns are equal. Each totals row is
            ' a blank cell, a label spanning two columns and a right-aligned amount, which fills
            ' exactly four cells per line.
            tblDetailInfo = New PdfPTable(4)

            tblDetailInfo.WidthPercentage = 100
            tblDetailInfo.TotalWidth = PrintPaperSize * 72 - 10
            tblDetailInfo.LockedWidth = True

            rcell = New PdfPCell(New Phrase("", New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_CENTER
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("Sub Total", New Font(ftype1, 10)))
            rcell.Colspan = 2
            rcell.HorizontalAlignment = Element.ALIGN_LEFT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            ' The totals come straight from the stored sale columns and are not recomputed from
            ' the item rows above.
            rcell = New PdfPCell(New Phrase(FormatNumber(sdr1!sub_total.ToString, 2), New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_RIGHT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)


            rcell = New PdfPCell(New Phrase("", New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_CENTER
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("Tax", New Font(ftype1, 10)))
            rcell.Colspan = 2
            rcell.HorizontalAlignment = Element.ALIGN_LEFT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase(FormatNumber(sdr1!tax_total.ToString, 2), New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_RIGHT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("", New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_CENTER
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("Discount", New Font(ftype1, 10)))
            rcell.Colspan = 2
            rcell.HorizontalAlignment = Element.ALIGN_LEFT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase(FormatNumber(sdr1!discount_total.ToString, 2), New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_RIGHT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("", New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_CENTER
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("Delivery Charge", New Font(ftype1, 10)))
            rcell.Colspan = 2
            rcell.HorizontalAlignment = Element.ALIGN_LEFT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase(FormatNumber(sdr1!deliverycharge.ToString, 2), New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_RIGHT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)


            rcell = New PdfPCell(New Phrase("", New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_CENTER
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase("Total", New Font(ftype1, 10)))
            rcell.Colspan = 2
            rcell.HorizontalAlignment = Element.ALIGN_LEFT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            rcell = New PdfPCell(New Phrase(FormatNumber(sdr1!grand_total.ToString, 2), New Font(ftype1, 10)))
            rcell.HorizontalAlignment = Element.ALIGN_RIGHT
            rcell.Border = 0
            tblDetailInfo.AddCell(rcell)

            pdfdoc.Add(tblDetailInfo)

            paracurrent = New Paragraph("---------------------------------------------------------------------------------", New Font(ftype1, 10))
            paracurrent.Alignment = Element.ALIGN_CENTER
            pdfdoc.Add(paracurrent)

            ' sdr3 must still sit on the appsetting row read at the top, so it stays open across
            ' the sale queries until the footer is written; without that row there is no footer.
            If sdr3.HasRows AndAlso Not sdr3!termscondition.ToString = "" Then
                paracurrent = New Paragraph("TERMS & CONDITIONS", New Font(ftype1, 10))
                paracurrent.Alignment = Element.ALIGN_LEFT
                pdfdoc.Add(paracurrent)

                paracurrent = New Paragraph(sdr3!termscondition.ToString, New Font(ftype1, 10))
                paracurrent.Alignment = Element.ALIGN_LEFT
                pdfdoc.Add(paracurrent)

            End If
            ' These blank paragraphs are added even when the line next to them is empty, so the
            ' spacing stays the same whether or not those settings are filled.
            pdfdoc.Add(New Paragraph(" "))
            If sdr3.HasRows AndAlso Not sdr3!bottomtagline.ToString = "" Then
                paracurrent = New Paragraph(sdr3!bottomtagline.ToString, New Font(ftype1, 10))
                paracurrent.Alignment = Element.ALIGN_LEFT
                pdfdoc.Add(paracurrent)
            End If
            pdfdoc.Add(New Paragraph(" "))
            If sdr3.HasRows AndAlso Not sdr3!thanksline.ToString = "" Then
                paracurrent = New Paragraph(sdr3!thanksline.ToString, New Font(ftype1, 10))
                paracurrent.Alignment = Element.ALIGN_CENTER
                pdfdoc.Add(paracurrent)
            End If
        End If
        ' Closing the document finishes the PDF, and by iTextSharp's default this also closes the
        ' FileStream opened by PdfWriter. After that, the file is complete and can be printed.
        sdr1.Close()
        sdr3.Close()
        pdfdoc.Close()
        pdfdoc = Nothing
    End Sub

    ''' <summary>
    ''' The bill for 3-inch paper, the default size. PDF_Papersize2 takes its page and table widths
    ''' from PrintPaperSize and its columns are laid out for 216 points, so it makes this size.
    ''' </summary>
    Private Sub PDF_Papersize3(ByVal fname As String)
        PDF_Papersize2(fname)
    End Sub
    ''' <summary>
    ''' Builds a unique invoice file for the current sale, prints it through the shell, and offers
    ''' to open it. Any exception from naming, writing or starting the print lands in the Catch
    ''' block.
    ''' </summary>
    Private Sub CreatePDF()
        Dim input As DialogResult
        Try
            Dim k As Integer = 1
            ' The base name is "Sale Invoice_<id>_<day>-<month>-<year>", with day and month not
            ' zero-padded.
            Dim name As String = "Sale Invoice_" & myid & "_" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year
            Dim n As String = name
            Dim fi As FileInfo = New FileInfo(AppPath & "\Invoice\" & name & ".pdf")
            ' On a clash, the name becomes base_1, then base_2, and so on. Each retry starts from
            ' the base name n, so suffixes are never stacked.
            While (fi.Exists = True)
                name = n & "_" & k
                k = k + 1
                fi = New FileInfo(AppPath + "\Invoice\" & name & ".pdf")
            End While
            name = AppPath & "\Invoice\" & name & ".pdf"
            ' Only the values 2, 3 and 4 write a file. With any other value, nothing is created at
            ' name, so the print step below raises an exception and the Catch block reports it.
            If PrintPaperSize = 2 Then
                PDF_Papersize2(name)
            ElseIf PrintPaperSize = 3 Then
                PDF_Papersize3(name)
            ElseIf PrintPaperSize = 4 Then
                PDF_Papersize4(name)
            End If
            ' Print the pdf file through the default pdf viewer
            Dim proc As New ProcessStartInfo
            ' With UseShellExecute, the "Print" verb asks the application registered for .pdf to
            ' print the file. Process.Start returns without waiting, so the message below only
            ' confirms that the request was handed off.
            proc.Verb = "Print"
            proc.FileName = name
            proc.CreateNoWindow = False
            proc.WindowStyle = ProcessWindowStyle.Hidden
            proc.UseShellExecute = True
            Process.Start(proc)
            MessageBox.Show("Print request send successfully")

            input = MessageBox.Show("Do you want to show print out?", "Printout", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Opening the file without a verb shows it in the default PDF viewer.
            If input = DialogResult.Yes Then Process.Start(name)

        Catch ex2 As Exception
            MsgBox(ex2.Message, vbOKOnly, "Error in CreatePDF")
        End Try

    End Sub
    ''' <summary>
    ''' Resets the customer and item entry fields. It reloads the name and mobile autocomplete lists
    ''' through FillCustName and FillCustMobile into dc1 and dc2, then reassigns them so that
    ''' customers added since the last load are offered. Order type returns to the second list
    ''' entry.
    ''' </summary>
    Private Sub ClearCustDetails()
        txtcustname.Clear()
        txtcustmobile.Clear()
        cmbarea.Text = ""
        cmbpincode.Text = ""

        FillCustName(dc1)
        txtcustname.AutoCompleteCustomSource = dc1

        FillCustMobile(dc2)
        txtcustmobile.AutoCompleteCustomSource = dc2

        cmbordertype.SelectedIndex = 1
        txtitemcode.Clear()
        txtitemname.Clear()
    End Sub

    Private Sub cmdclear_Click(sender As Object, e As EventArgs) Handles cmdclear.Click
        ClearCustDetails()
    End Sub

    ''' <summary>
    ''' Looks up a customer by exact name through a parameterised query. When a row is found, it
    ''' fills the fields and sets mycustid; otherwise the typed text stays and mycustid is not
    ''' changed. The address button appears only when no area text is present afterwards.
    ''' </summary>
    Private Sub txtcustname_LostFocus(sender As Object, e As EventArgs) Handles txtcustname.LostFocus

        If Not txtcustname.Text = "" Then
            scom1 = New SQLiteCommand("select * from customer where cust_namenew = @custname ", scon)
            scom1.Parameters.AddWithValue("@custname", txtcustname.Text)
            sdr1 = scom1.ExecuteReader
            If sdr1.Read Then
                mycustid = sdr1!id
                txtcustname.Text = sdr1!cust_namenew
                txtcustmobile.Text = sdr1!cust_mobilenew
                cmbarea.Text = sdr1!custaddressnew
                cmbpincode.Text = sdr1!pincodenew
            End If
            sdr1.Close()
            If cmbarea.Text = "" Then
                lbladdress.Text = "Address Not Found"
                cmdaddres.Show()
            Else
                lbladdress.Text = ""
                cmdaddres.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as the name field, but keyed on mobile number. Either field can therefore
    ''' identify the customer, and the other field is filled from the matching row.
    ''' </summary>
    Private Sub txtcustmobile_LostFocus(sender As Object, e As EventArgs) Handles txtcustmobile.LostFocus
        If Not txtcustmobile.Text = "" Then
            scom1 = New SQLiteCommand("select * from customer where cust_mobilenew = @custmobile ", scon)
            scom1.Parameters.AddWithValue("@custmobile", txtcustmobile.Text)
            sdr1 = scom1.ExecuteReader
            If sdr1.Read Then
                mycustid = sdr1!id
                txtcustname.Text = sdr1!cust_namenew
                txtcustmobile.Text = sdr1!cust_mobilenew
                cmbarea.Text = sdr1!custaddressnew
                cmbpincode.Text = sdr1!pincodenew
            End If
            sdr1.Close()

            If cmbarea.Text = "" Then
                lbladdress.Text = "Address Not Found"
                cmdaddres.Show()
            Else
                lbladdress.Text = ""
                cmdaddres.Hide()
            End If

        End If

    End Sub

    Private Sub txtcustname_Validated(sender As Object, e As EventArgs) Handles txtcustname.Validated
        ' Proper case turns "blue bird stores" into "Blue Bird Stores". In WinForms, Validated
        ' fires before LostFocus when focus leaves by keyboard and after it when focus leaves by
        ' mouse, so the name lookup may see either form of the text.
        txtcustname.Text = StrConv(txtcustname.Text, VbStrConv.ProperCase)
    End Sub

    ''' <summary>
    ''' GCustMob passes the typed mobile number to the customer master. An existing open window is
    ''' reused, and a new MDI child under ObjMain is created only when none exists or the old one
    ''' was disposed.
    ''' </summary>
    Private Sub cmdaddres_Click(sender As Object, e As EventArgs) Handles cmdaddres.Click
        GCustMob = txtcustmobile.Text
        If IsNothing(MCustomer) = False Then
            If MCustomer.IsDisposed = False Then
                MCustomer.Show()
                MCustomer.BringToFront()
            Else
                MCustomer = New CustomerMaster
                MCustomer.MdiParent = ObjMain
                MCustomer.Show()
            End If
        Else
            MCustomer = New CustomerMaster
            MCustomer.MdiParent = ObjMain
            MCustomer.Show()
        End If
    End Sub

    Private Sub cmdaddpin_Click(sender As Object, e As EventArgs) Handles cmdaddpin.Click
        ' Each click creates a new PincodeMaster window, shown without an MDI parent.
        MPincode = New PincodeMaster
        MPincode.Show()
    End Sub

    ''' <summary>
    ''' Fills PanelCategory with one button per category, in id order. Each button is 60 high and
    ''' placed 60 below the previous one from tp = 10, so the third button's Top is 130 and the
    ''' buttons touch. The button's Name carries the category name, which CategoryButton_Click reads
    ''' back.
    ''' </summary>
    Private Sub CreateCategoryPanel()
        PanelCategory.Controls.Clear()
        PanelCategory.VerticalScroll.Visible = False
        tp = 10
        i = 0
        scom1 = New SQLiteCommand("select * from category order by id", scon)
        sdr1 = scom1.ExecuteReader
        While sdr1.Read
            Dim cmdcat As New Button
            cmdcat.BackColor = Color.DarkBlue
            cmdcat.ForeColor = Color.White
            cmdcat.Width = 150
            cmdcat.Height = 60
            cmdcat.Top = tp
            cmdcat.Left = 10
            cmdcat.Font = New Drawing.Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            cmdcat.Name = sdr1!category_name.ToString
            cmdcat.Text = sdr1!category_name.ToString
            Me.Controls.Add(cmdcat)
            AddHandler cmdcat.Click, AddressOf CategoryButton_Click
            ' A control has only one parent, so adding the button to the panel moves it out of the
            ' form's own Controls collection.
            PanelCategory.Controls.Add(cmdcat)
            tp = tp + 60

            If i = 0 Then
                i = 1

            End If

        End While

        sdr1.Close()
    End Sub

    ''' <summary>
    ''' Any category button routes here. The clicked button's Name becomes MSCatName before
    ''' FillItems runs, so FillItems sees the category that was just clicked.
    ''' </summary>
    Private Sub CategoryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim btn As Button
        If TypeOf sender Is Button Then
            btn = CType(sender, Button)
        End If
        MSCatName = btn.Name
        FillItems()
    End Sub

End Class
