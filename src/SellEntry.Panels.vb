' Works the weighing and payment pop-up panels of the sale-entry form; every handler shares
' form-level fields such as qty, base, uprice, weighttype, mycustid and myrowindex with the rest
' of the class. Preset weight buttons and the manual panel put a kilogram amount in qty and then
' call CheckSaleItemEntry. On the manual panel, keypad buttons build a price string, and Calweight
' turns it into kilograms and grams from the unit price per base quantity. cmdp5save decides by
' weighttype whether an item is added straight away or the manual panel opens first. The payment
' panel saves the invoice; on credit it also posts a customer ledger entry, and it shows the
' stored customer balance.
Partial Public Class SellEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each preset button follows the same pattern: qty holds kilograms (0.5 here means 500 g) and
    ''' must be set before CheckSaleItemEntry is called, after which the manual panel closes.
    ''' </summary>
    Private Sub btngm500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngm500.Click
        qty = 0.5
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    Private Sub btngm550_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngm550.Click
        qty = 0.55
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    Private Sub btngm600_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngm600.Click
        qty = 0.6
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    Private Sub btngm650_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngm650.Click
        qty = 0.65
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    Private Sub btngm700_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngm700.Click
        qty = 0.7
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    Private Sub btngm750_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngm750.Click
        qty = 0.75
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    Private Sub btngm800_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngm800.Click
        qty = 0.8
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    Private Sub btngm850_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngm850.Click
        qty = 0.85
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    Private Sub btngm950_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngm950.Click
        qty = 0.9
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    ''' <summary>
    ''' Whole and half-kilogram presets use the same order of steps as the gram presets above, with
    ''' qty given directly in kilograms.
    ''' </summary>
    Private Sub btnkg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg1.Click
        qty = 1
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg1dot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg1dot5.Click
        qty = 1.5
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg2.Click
        qty = 2
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg2dot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg2dot5.Click
        qty = 2.5
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg3.Click
        qty = 3
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg3dot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg3dot5.Click
        qty = 3.5
        CheckSaleItemEntry()
        panelmanual.Hide()

    End Sub

    Private Sub btnkg4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg4.Click
        qty = 4
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg4dot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg4dot5.Click
        qty = 4.5
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg5.Click
        qty = 5
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg6.Click
        qty = 6
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg7.Click
        qty = 7
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg8.Click
        qty = 8
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg9.Click
        qty = 9
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    Private Sub btnkg10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkg10.Click
        qty = 10
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub

    ''' <summary>
    ''' Keeps the gram box in step with the kilogram box, for example "0.75" becomes 750. Implicit
    ''' string-to-number conversion is used, so an empty box is skipped to avoid a conversion error.
    ''' </summary>
    Private Sub txtpmankg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpmankg.TextChanged
        If txtpmankg.Text <> "" Then
            txtpmangram.Text = txtpmankg.Text * 1000
        End If

    End Sub

    ''' <summary>
    ''' Each keypad button appends one character to the price text. Setting the text also raises
    ''' txtpmanprice_TextChanged, which runs Calweight, and the handler then calls Calweight again
    ''' with the same values.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        txtpmanprice.Text = txtpmanprice.Text & 1
        Calweight(txtpmanprice.Text, base, uprice)
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        txtpmanprice.Text = txtpmanprice.Text & 2
        Calweight(txtpmanprice.Text, base, uprice)
    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        txtpmanprice.Text = txtpmanprice.Text & 3
        Calweight(txtpmanprice.Text, base, uprice)

    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        txtpmanprice.Text = txtpmanprice.Text & 4
        Calweight(txtpmanprice.Text, base, uprice)

    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        txtpmanprice.Text = txtpmanprice.Text & 5
        Calweight(txtpmanprice.Text, base, uprice)

    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        txtpmanprice.Text = txtpmanprice.Text & 6
        Calweight(txtpmanprice.Text, base, uprice)

    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        txtpmanprice.Text = txtpmanprice.Text & 7
        Calweight(txtpmanprice.Text, base, uprice)

    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        txtpmanprice.Text = txtpmanprice.Text & 8
        Calweight(txtpmanprice.Text, base, uprice)

    End Sub

    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        txtpmanprice.Text = txtpmanprice.Text & 9
        Calweight(txtpmanprice.Text, base, uprice)

    End Sub

    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click
        txtpmanprice.Text = txtpmanprice.Text & 0
        Calweight(txtpmanprice.Text, base, uprice)

    End Sub

    ''' <summary>
    ''' A dot is appended as typed; until the text parses as a number, Calweight fails quietly and
    ''' the weight boxes keep their previous values.
    ''' </summary>
    Private Sub btndot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndot.Click
        txtpmanprice.Text = txtpmanprice.Text & "."
        Calweight(txtpmanprice.Text, base, uprice)

    End Sub


    ''' <summary>
    ''' Weight is price times base divided by the unit price. With a price of 50, base 1 and uprice
    ''' 100, the result is 0.500 kg and 500 g. Parameters are untyped, so VB converts the strings at
    ''' run time. Any conversion or arithmetic error is swallowed, which leaves the boxes unchanged.
    ''' Setting txtpmankg also fires txtpmankg_TextChanged, so the gram box is written twice.
    ''' </summary>
    Private Sub Calweight(ByVal price, ByVal base, ByVal uprice)
        Try
            txtpmankg.Text = FormatNumber((price * base) / uprice, 3)
            txtpmangram.Text = txtpmankg.Text * 1000
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recalculates on any change to the price text, including edits typed directly into the box
    ''' and not only keypad presses.
    ''' </summary>
    Private Sub txtpmanprice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpmanprice.TextChanged
        Calweight(txtpmanprice.Text, base, uprice)
    End Sub

    ''' <summary>
    ''' Takes the kilogram value that Calweight last formatted into txtpmankg and converts it to the
    ''' numeric qty before the item entry runs.
    ''' </summary>
    Private Sub cmdpmanok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpmanok.Click
        qty = Me.txtpmankg.Text
        CheckSaleItemEntry()

        panelmanual.Hide()
    End Sub

    Private Sub cmdpaneldcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpaneldcancel.Click
        Paneld.Hide()
    End Sub

    ''' <summary>
    ''' Opens the charge panel on top with an empty, focused input, so the previous charge text
    ''' never carries over.
    ''' </summary>
    Private Sub cmddcharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddcharge.Click
        Paneld.Show()
        Paneld.BringToFront()
        txtpaneldcharge.Clear()
        txtpaneldcharge.Focus()
    End Sub

    ''' <summary>
    ''' Hides the panel only after CalculateTotal has run.
    ''' </summary>
    Private Sub cmdpaneldok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpaneldok.Click
        CalculateTotal()
        Paneld.Hide()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the charge box behaves exactly like clicking the panel's OK button.
    ''' </summary>
    Private Sub txtpaneldcharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtpaneldcharge.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdpaneldok_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the discount box behaves like clicking cmdp3save.
    ''' </summary>
    Private Sub txtp3discount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtp3discount.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdp3save_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Reads every page of a fixed PDF file in order, joins the extracted text without separators,
    ''' and shows it in a message box. The reader is closed before the text is displayed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim pdfReader As iTextSharp.text.pdf.PdfReader
        Dim p As String = "D:\FruitandVegetablePOS\FruitVegPOS2\FruitandVegetablePOSproject\Invoice\Sale Invoice_1_19-2-2021.pdf"
        pdfReader = New iTextSharp.text.pdf.PdfReader(p)


        Dim s As String = ""
        For pageNum As Integer = 1 To pdfReader.NumberOfPages Step 1
            s = s & iTextSharp.text.pdf.parser.PdfTextExtractor.GetTextFromPage(pdfReader, pageNum)

        Next
        pdfReader.Close()
        MessageBox.Show(s)
    End Sub


    ''' <summary>
    ''' CheckedChanged fires on both the button being cleared and the one being set, so switching
    ''' payment type runs CheckCashOption twice.
    ''' </summary>
    Private Sub rbcash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbcash.CheckedChanged
        CheckCashOption()
    End Sub

    Private Sub rbcredit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbcredit.CheckedChanged
        CheckCashOption()

    End Sub

    ''' <summary>
    ''' Cash clears the balance label. Credit looks up the customer's row in custbalance by
    ''' mycustid; no row gives a balance of 0, otherwise the first row's custclosing_bal is used.
    ''' The reader is closed before the label is written. If neither option is checked, the label is
    ''' left as it is.
    ''' </summary>
    Private Sub CheckCashOption()
        If rbcash.Checked = True Then
            lblbalance.Text = ""
        ElseIf rbcredit.Checked = True Then
            scom5 = New SQLite.SQLiteCommand("select * from custbalance where custid=@custid", scon)
            scom5.Parameters.AddWithValue("@custid", mycustid)
            sdr5 = scom5.ExecuteReader
            If sdr5.HasRows = False Then
                custbal = 0

            ElseIf sdr5.Read Then
                custbal = sdr5("custclosing_bal")

            End If
            sdr5.Close()
            lblbalance.Text = "Ledger Balance : " & custbal
        End If
    End Sub


    ''' <summary>
    ''' Both payment types save the invoice first. Credit then posts a "Minus" ledger entry for the
    ''' total, taking the customer name and total directly from the form controls, before
    ''' CreatePDFClearInfo runs. If neither option is checked, nothing is saved and the panel simply
    ''' closes.
    ''' </summary>
    Private Sub cmbpanelpayok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbpanelpayok.Click
        If rbcash.Checked = True Then

            SaveInvoice()
            CreatePDFClearInfo()

        ElseIf rbcredit.Checked = True Then
            SaveInvoice()
            CreateCustLedgerEntry(mycustid, txtcustname.Text, Rep(lbltotal.Text), "Sell", myid, "Minus", "")
            CreatePDFClearInfo()

        End If
        panelpay.Hide()
    End Sub

    Private Sub cmdpanelpaycancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpanelpaycancel.Click
        panelpay.Hide()
    End Sub

    ''' <summary>
    ''' Keeps one SalesSummary instance. It is brought forward if still open, and recreated as an
    ''' MDI child of ObjMain if it was never made or has been disposed by closing.
    ''' </summary>
    Private Sub cmdlastbill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdlastbill.Click
        If Not IsNothing(RSalesSummary) Then
            If Not RSalesSummary.IsDisposed Then
                RSalesSummary.Show()
                RSalesSummary.BringToFront()
            Else
                RSalesSummary = New SalesSummary
                RSalesSummary.MdiParent = ObjMain
                RSalesSummary.Show()
            End If
        Else
            RSalesSummary = New SalesSummary
            RSalesSummary.MdiParent = ObjMain

            RSalesSummary.Show()
        End If
    End Sub

    ''' <summary>
    ''' Stores the info text in column 16 of the grid row at myrowindex, so myrowindex must point at
    ''' a valid row before Panel4 is saved.
    ''' </summary>
    Private Sub cmdp4save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdp4save.Click
        dgvSellItems.Rows(myrowindex).Cells(16).Value = txtinfo.Text
        Panel4.Hide()
    End Sub

    Private Sub cmdp4cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdp4cancel.Click
        Panel4.Hide()
    End Sub

    ''' <summary>
    ''' Builds a label print job from product id 2. Because i stays 0, the test i &lt;= j holds for
    ''' every j, so all noofPrint rows are copies of the first fetched product.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim dbset As New DataSet()
        Dim productData As New producttab()
        Dim dt As DataTable = productData.product
        Dim i As Integer = 0
        Dim da As New SQLite.SQLiteDataAdapter("select * from product where id=2", scon)

        da.Fill(dbset, "product")

        Dim report As New Label5by25name
        Dim noofPrint As Integer = 2

        Dim r As DataRow
        For j = 0 To noofPrint - 1
            r = dt.NewRow
            If i <= j Then
                r("prdshortname") = dbset.Tables(0).Rows(0).Item("prdshortname")
                ' Formats the price to two decimals and removes thousands separators, for example
                ' 1234.5 becomes "Price : 1234.50".
                r("prdretailprice") = "Price : " & Replace(FormatNumber(dbset.Tables(0).Rows(0).Item("prdretailprice"), 2), ",", "")
                r("prdid") = dbset.Tables(0).Rows(0).Item("prdid")

            End If
            dt.Rows.Add(r)

        Next


        ' The custom paper size is given in hundredths of an inch, so 100 by 50 is a 1 by 0.5 inch
        ' label.
        Dim size As New Printing.PaperSize("Label", 100, 50)
        report.PrintOptions.PaperSize = size.RawKind
        report.Database.Tables("product").SetDataSource(dt)
        ' The report viewer opens modally, so this handler does not return until the viewer is
        ' closed.
        With frmReportViewer
            .CrystalReportViewer1.ReportSource = report
            .Text = "BarCode Report"
            .ShowDialog()

        End With
    End Sub

    Private Sub cmdp5cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdp5cancel.Click
        Panel5.Hide()
    End Sub

    ''' <summary>
    ''' Stores the entered unit price and then branches on weighttype. "0" adds one base quantity as
    ''' qty. "1" uses a non-zero auto-weight reading, or falls back to the manual panel when the
    ''' reading is 0 or not numeric. "2" always opens the manual panel.
    ''' </summary>
    Private Sub cmdp5save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdp5save.Click
        uprice = txtprice.Text
        Panel5.Hide()

        If weighttype = "0" Then
            qty = base
            CheckSaleItemEntry()

        ElseIf weighttype = "1" Then

            If Not Val(txtautoweight.Text) = 0 Then

                qty = txtautoweight.Text
                CheckSaleItemEntry()

            Else
                ' Clears the manual-entry boxes so the next item starts empty. The label then
                ' reads, for example, "Rs. 100 Per & 1 kg", which shows the uprice and base that
                ' Calweight divides by.
                txtpmankg.Clear()
                txtpmangram.Clear()
                txtpmanprice.Clear()
                lblpmanprice.Text = "Rs. " & uprice & " Per & " & base & " " & baseunitname
                panelmanual.Show()
            End If

        ElseIf weighttype = "2" Then
            txtpmankg.Clear()
            txtpmangram.Clear()
            txtpmanprice.Clear()
            lblpmanprice.Text = "Rs. " & uprice & " Per & " & base & " " & baseunitname
            panelmanual.Show()

        End If
    End Sub
End Class
