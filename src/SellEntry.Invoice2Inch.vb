' Builds a narrow receipt-style PDF invoice for the current sale and writes it to a file. The
' store header comes from the appsetting row, the customer and totals come from the sale row, and
' the line items come from saleproduct rows. It relies on form-level commands, readers and a
' connection (scon, scom1-3, sdr1-3) and on myid and PrintPaperSize being set before the call. The
' appsetting reader is opened first and stays open to the end, because the footer text is read
' from that same row after the totals.
Imports System.Data.SQLite
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource

Partial Public Class SellEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the invoice PDF to fname, overwriting any existing file. The page is PrintPaperSize
    ''' inches wide, and its height grows with the number of sale lines, so a long receipt stays on
    ''' one page instead of breaking across pages.
    ''' </summary>
    Private Sub PDF_Papersize2(ByVal fname As String)
        Dim arywidths() As Single
        Dim hdr_body As iTextSharp.text.pdf.BaseFont
        Dim hdr_bill As iTextSharp.text.pdf.BaseFont

        Dim mycell As iTextSharp.text.pdf.PdfPCell
        ' Times-Bold is used for the store name and column headings, and Times-Roman for
        ' everything else; CP1252 with NOT_EMBEDDED uses the standard PDF base fonts, so no font
        ' file is needed.
        hdr_body = iTextSharp.text.pdf.BaseFont.CreateFont("Times-Bold", iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.NOT_EMBEDDED)
        hdr_bill = iTextSharp.text.pdf.BaseFont.CreateFont("Times-Roman", iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.NOT_EMBEDDED)
        ' The item count is fetched before the document exists because the page height must be
        ' fixed when the Document is created.
        scom1 = New SQLiteCommand("select count(*) from saleproduct where sale=" & myid, scon)
        Dim mycnt As Integer = scom1.ExecuteScalar
        Dim hght As Integer
        ' One or two items get a fixed 350 pt page; otherwise each item adds 38 pt to a 320 pt
        ' base. For example, 5 items give 320 + 38 * 5 = 510 pt.
        If mycnt <= 2 Then
            hght = 350
        Else
            ' With 3 items this gives 434 pt, so the step from 2 to 3 items adds 84 pt rather than
            ' 38.
            hght = 320 + (38 * mycnt)
        End If
        ' PDF units are points, 72 per inch, so a PrintPaperSize of 2 gives a 144 pt wide page;
        ' the four 5 pt margins leave 134 pt of usable width.
        Dim doc As New iTextSharp.text.Document(New iTextSharp.text.Rectangle((PrintPaperSize * 72), hght), 5, 5, 5, 5)

        ' The writer has to be attached before doc.Open, or nothing added to doc is written to the
        ' file.
        iTextSharp.text.pdf.PdfWriter.GetInstance(doc, New System.IO.FileStream(fname, IO.FileMode.Create))
        doc.Open()

        ' sdr3 is read once here for the centred store name and address. It is not closed until
        ' the end, because the terms, tagline and thanks lines below read the same row.
        scom3 = New SQLiteCommand("select * from appsetting", scon)
        sdr3 = scom3.ExecuteReader
        Dim mypara As iTextSharp.text.Paragraph
        ' If appsetting has no row, the header is skipped and the receipt starts with the customer
        ' details.
        If sdr3.Read Then
            mypara = New iTextSharp.text.Paragraph(sdr3.Item("store_name").ToString, New iTextSharp.text.Font(hdr_body, 10))
            mypara.Alignment = 1
            doc.Add(mypara)
            mypara = New iTextSharp.text.Paragraph(sdr3.Item("street1").ToString & " " & sdr3.Item("street2").ToString & " " & sdr3.Item("suburb").ToString & " " & sdr3.Item("city").ToString & " " & sdr3.Item("state").ToString, New iTextSharp.text.Font(hdr_bill, 10))
            mypara.Alignment = 1

            doc.Add(mypara)
        End If
        ' All remaining content sits inside this Read. If no sale has id myid, the PDF contains
        ' only the store header. sdr1 stays open until after the totals table, which reads its
        ' sub_total through grand_total columns.
        scom1 = New SQLiteCommand("select * from sale where id=" & myid, scon)
        sdr1 = scom1.ExecuteReader
        If sdr1.Read Then

            ' The customer name, mobile and address lines are printed only when the stored value
            ' is not empty, so a walk-in sale shows no blank labels.
            If sdr1.Item("cust_name").ToString <> "" Then
                mypara = New iTextSharp.text.Paragraph("Customer Name : " & sdr1.Item("cust_name").ToString, New iTextSharp.text.Font(hdr_bill, 10))
                mypara.Alignment = 0
                doc.Add(mypara)
            End If
            If sdr1.Item("cust_mobile").ToString <> "" Then
                mypara = New iTextSharp.text.Paragraph("Mobile :" & sdr1.Item("cust_mobile").ToString, New iTextSharp.text.Font(hdr_bill, 10))
                mypara.Alignment = 0
                doc.Add(mypara)
            End If
            If sdr1.Item("custAddress").ToString <> "" Then
                mypara = New iTextSharp.text.Paragraph("Address :" & sdr1.Item("custaddress").ToString, New iTextSharp.text.Font(hdr_bill, 10))
                mypara.Alignment = 0
                doc.Add(mypara)
            End If

            ' The invoice ID and date are printed for every sale row, whether or not the customer
            ' fields are filled.
            mypara = New iTextSharp.text.Paragraph("Invoice ID : " & sdr1.Item("bill_id").ToString, New iTextSharp.text.Font(hdr_bill, 10))
            mypara.Alignment = 0
            doc.Add(mypara)

            ' payment_date is read as text and passed through Format with "short date" before
            ' printing.
            mypara = New iTextSharp.text.Paragraph("Date :" & Format(sdr1.Item("payment_date").ToString, "short date"), New iTextSharp.text.Font(hdr_bill, 10))
            mypara.Alignment = 0
            doc.Add(mypara)
            mypara = New iTextSharp.text.Paragraph("---------------------------------------", New iTextSharp.text.Font(hdr_bill, 10))
            mypara.Alignment = 1
            doc.Add(mypara)
            Dim table_d As iTextSharp.text.pdf.PdfPTable
            ' These are relative column weights, not points. They add up to 134, which equals the
            ' usable width of a 2-inch page, so there the Item column is 35 pt and each other
            ' column is 33 pt. On wider paper they scale in proportion.
            ReDim arywidths(3)
            arywidths(0) = 35
            arywidths(1) = 33
            arywidths(2) = 33
            arywidths(3) = 33


            ' The heading row is its own table, so that a dashed separator can be placed between
            ' it and the item rows while both tables keep the same column widths.
            table_d = New iTextSharp.text.pdf.PdfPTable(4)
            table_d.SetWidths(arywidths)
            table_d.WidthPercentage = 100
            ' The width is set to the page width minus the 5 pt left and right margins.
            ' LockedWidth makes iText use this absolute width instead of WidthPercentage.
            table_d.TotalWidth = (PrintPaperSize * 72) - 10
            table_d.LockedWidth = True
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Item", New iTextSharp.text.Font(hdr_body, 10, Font.Bold)))
            mycell.HorizontalAlignment = 1
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Qty", New iTextSharp.text.Font(hdr_body, 10, Font.Bold)))
            mycell.HorizontalAlignment = 1
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Rate", New iTextSharp.text.Font(hdr_body, 10, Font.Bold)))
            mycell.HorizontalAlignment = 1
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Total", New iTextSharp.text.Font(hdr_body, 10, Font.Bold)))
            mycell.HorizontalAlignment = 1
            mycell.Border = 0
            table_d.AddCell(mycell)
            ' A table is only laid out once it is added, so the headings appear before the
            ' separator that follows.
            doc.Add(table_d)
            mypara = New iTextSharp.text.Paragraph("---------------------------------------", New iTextSharp.text.Font(hdr_bill, 10))
            mypara.Alignment = 1
            doc.Add(mypara)
            ' The item table repeats the same weights and locked width as the heading table, so
            ' the Item, Qty, Rate and Total columns line up under their headings.
            table_d = New iTextSharp.text.pdf.PdfPTable(4)
            ReDim arywidths(3)
            arywidths(0) = 35
            arywidths(1) = 33
            arywidths(2) = 33
            arywidths(3) = 33
            table_d.SetWidths(arywidths)
            table_d.WidthPercentage = 100
            table_d.TotalWidth = (PrintPaperSize * 72) - 10
            table_d.LockedWidth = True
            ' Rows are ordered by id so items print in the order they were stored. Each row adds
            ' exactly four cells, which fills one table row.
            scom2 = New SQLiteCommand("select * from saleproduct where sale=" & myid & " order by id", scon)
            sdr2 = scom2.ExecuteReader
            While sdr2.Read

                ' The item cell joins item_name and extrainfo with a space; a long name wraps
                ' inside the column, and the row grows taller.
                mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(sdr2.Item("item_name").ToString & " " & sdr2.Item("extrainfo").ToString, New iTextSharp.text.Font(hdr_bill, 10)))
                mycell.HorizontalAlignment = 1
                mycell.Border = 0
                table_d.AddCell(mycell)
                ' Quantity is shown to two decimals followed by the unit name, for example "1.50
                ' kg".
                mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(FormatNumber(sdr2.Item("item_qty").ToString, 2) & " " & sdr2.Item("baseunitname").ToString, New iTextSharp.text.Font(hdr_bill, 10)))
                mycell.HorizontalAlignment = 1
                mycell.Border = 0
                table_d.AddCell(mycell)
                mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(FormatNumber(sdr2.Item("item_price").ToString, 2), New iTextSharp.text.Font(hdr_bill, 10)))
                mycell.HorizontalAlignment = 1
                mycell.Border = 0
                table_d.AddCell(mycell)
                mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(FormatNumber(sdr2.Item("item_ttl_price").ToString, 2), New iTextSharp.text.Font(hdr_bill, 10)))
                mycell.HorizontalAlignment = 1
                mycell.Border = 0
                table_d.AddCell(mycell)

            End While
            ' Closing sdr2 here frees the saleproduct reader before the totals are built; sdr1 and
            ' sdr3 stay open.
            sdr2.Close()
            doc.Add(table_d)
            mypara = New iTextSharp.text.Paragraph("---------------------------------------", New iTextSharp.text.Font(hdr_bill, 10))
            mypara.Alignment = 1
            doc.Add(mypara)
            ' SetWidths is not called, so the four totals columns have equal width. Each row is an
            ' empty spacer cell, a label spanning two columns and a right-aligned amount, which
            ' makes four columns.
            table_d = New iTextSharp.text.pdf.PdfPTable(4)
            table_d.WidthPercentage = 100
            table_d.TotalWidth = (PrintPaperSize * 72) - 10
            table_d.LockedWidth = True
            ' The empty first cell indents the labels by one quarter of the width, so they sit
            ' under the Qty and Rate columns.
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.HorizontalAlignment = 1
            mycell.Border = 0
            table_d.AddCell(mycell)
            ' Colspan 2 lets labels such as "Delivery Charge" use the space of two columns before
            ' they wrap.
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Sub Total", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.Colspan = 2
            mycell.HorizontalAlignment = 0
            mycell.Border = 0
            table_d.AddCell(mycell)
            ' Each amount is taken straight from the sale row and formatted to two decimals.
            ' Nothing here adds the items or checks that grand_total matches the other figures.
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(FormatNumber((sdr1.Item("sub_total").ToString), 2), New iTextSharp.text.Font(hdr_bill, 10)))

            mycell.HorizontalAlignment = 2
            mycell.Border = 0
            table_d.AddCell(mycell)

            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.HorizontalAlignment = 1
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Tax", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.Colspan = 2
            mycell.HorizontalAlignment = 0
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(FormatNumber((sdr1.Item("tax_total").ToString), 2), New iTextSharp.text.Font(hdr_bill, 10)))

            mycell.HorizontalAlignment = 2
            mycell.Border = 0
            table_d.AddCell(mycell)


            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.HorizontalAlignment = 1
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Discount", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.Colspan = 2
            mycell.HorizontalAlignment = 0
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(FormatNumber((sdr1.Item("discount_total").ToString), 2), New iTextSharp.text.Font(hdr_bill, 10)))

            mycell.HorizontalAlignment = 2
            mycell.Border = 0

            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.HorizontalAlignment = 1
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Delivery Charge", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.Colspan = 2
            mycell.HorizontalAlignment = 0
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(FormatNumber((sdr1.Item("deliverycharge").ToString), 2), New iTextSharp.text.Font(hdr_bill, 10)))

            mycell.HorizontalAlignment = 2
            mycell.Border = 0

            table_d.AddCell(mycell)

            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.HorizontalAlignment = 1
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Total", New iTextSharp.text.Font(hdr_bill, 10)))
            mycell.Colspan = 2
            mycell.HorizontalAlignment = 0
            mycell.Border = 0
            table_d.AddCell(mycell)
            mycell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(FormatNumber((sdr1.Item("grand_total").ToString), 2), New iTextSharp.text.Font(hdr_bill, 10)))

            mycell.HorizontalAlignment = 2
            mycell.Border = 0
            table_d.AddCell(mycell)

            ' The five totals rows are Sub Total, Tax, Discount, Delivery Charge and Total, in
            ' that order, and they are added as one table under a single separator.
            doc.Add(table_d)
            mypara = New iTextSharp.text.Paragraph("---------------------------------------", New iTextSharp.text.Font(hdr_bill, 10))
            mypara.Alignment = 1
            doc.Add(mypara)

            ' Reads from sdr3, which must still be open and positioned on its first row; without
            ' an appsetting row the footer is left out.
            If sdr3.HasRows AndAlso sdr3.Item("termscondition").ToString <> "" Then
                mypara = New iTextSharp.text.Paragraph("TERMS & CONDITIONS", New iTextSharp.text.Font(hdr_bill, 10))
                mypara.Alignment = 0
                doc.Add(mypara)
                mypara = New iTextSharp.text.Paragraph(sdr3.Item("termscondition").ToString, New iTextSharp.text.Font(hdr_bill, 10))
                mypara.Alignment = 0
                doc.Add(mypara)
            End If
            ' A paragraph holding one space acts as a blank line between footer sections; it is
            ' added even when the section around it is skipped.
            doc.Add(New iTextSharp.text.Paragraph(" "))
            If sdr3.HasRows AndAlso sdr3.Item("bottomtagline").ToString <> "" Then
                mypara = New iTextSharp.text.Paragraph(sdr3.Item("bottomtagline").ToString, New iTextSharp.text.Font(hdr_bill, 10))
                mypara.Alignment = 0
                doc.Add(mypara)
            End If
            doc.Add(New iTextSharp.text.Paragraph(" "))
            If sdr3.HasRows AndAlso sdr3.Item("thanksline").ToString <> "" Then
                mypara = New iTextSharp.text.Paragraph(sdr3.Item("thanksline").ToString, New iTextSharp.text.Font(hdr_bill, 10))
                mypara.Alignment = 1
                doc.Add(mypara)
            End If
        End If
        ' The readers are closed after the sale block, whether or not a sale row was found. sdr3
        ' is closed only here, because the footer checks above still read it.
        sdr1.Close()
        sdr3.Close()

        ' Closing the document finishes the PDF and writes it out; until this runs, the file at
        ' fname is incomplete.
        doc.Close()
        doc = Nothing

    End Sub

End Class
