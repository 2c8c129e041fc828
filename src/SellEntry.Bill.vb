' Builds and saves a sale bill on this form. A product picture click loads one product into shared
' form members, then either opens a price or weight panel or passes the item to
' CheckSaleItemEntry. Grid clicks and edits change rows, and after each change CalculateTotal
' recomputes every row's amount, discount and tax, applies the bill discount through
' CalculateDiscount and fills the total labels. SaveInvoice writes one sale row, then a
' saleproduct row and a ledger entry for each grid line, then calls CreatePDF. The command and
' reader members are shared across methods, so each reader is closed before its member is reused.
Imports System.Data.SQLite
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports itextsharp.text
Imports itextsharp.text.pdf

Partial Public Class SellEntry
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Uses the shared scom5/sdr5 pair and returns an empty string when no category row has this
    ''' id.
    ''' </summary>
    Public Function FindCategoryName(ByVal catid As Integer) As String

        Dim result As String = ""
        scom5 = New SQLiteCommand("select category_name from category where id=" & catid, scon)
        sdr5 = scom5.ExecuteReader()
        If sdr5.Read Then
            result = sdr5("category_name")
        End If
        sdr5.Close()
        Return result
    End Function

    ''' <summary>
    ''' There is no Handles clause, so this runs only on controls it is attached to elsewhere. The
    ''' picture box Name holds the product id, and assigning it to the Integer converts it. If the
    ''' sender is not a PictureBox or anything else fails, the empty Catch ends the handler without
    ''' a message.
    ''' </summary>
    Private Sub CustomPic_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim id As Integer

            Dim pic As PictureBox
            If TypeOf sender Is PictureBox Then
                pic = sender
            End If
            id = pic.Name

            ' The quantity is reset first so a panel path never reuses the previous item's
            ' quantity.
            qty = 0

            scom1 = New SQLiteCommand("select * from product where id=" & id, scon)
            sdr1 = scom1.ExecuteReader
            If sdr1.Read Then
                itmsrtname = sdr1("prdshortname")
                uprice = CSng(sdr1("prdretailprice"))
                itmlngname = sdr1("prdlongname")
                itmcode = sdr1("prdid")
                catid = sdr1("categorytype")
                base = CSng(sdr1("base"))
                baseunitname = FindUnit(sdr1("baseunittype"))
                taxrate = sdr1("prdtaxrate")
                weighttype = sdr1("weightauto")
                editprice = sdr1("prdpriceedit")
                ' The list price is kept apart from uprice so that a later edited or discounted
                ' rate can be compared against it (grid column 13).
                mainprice = uprice
            End If
            sdr1.Close()

            ' A price-editable product opens the price panel first and skips the weight logic
            ' here.
            If editprice = "yes" Then
                Panel5.Location = New Point(350, 85)
                Panel5.Show()
                txtprice.Text = uprice
                txtprice.Focus()
                txtprice.SelectAll()
            Else

                ' Type "0" adds a fixed quantity of one base unit, type "1" uses the scale reading
                ' when it is non-zero, and type "2" always asks for weight or price by hand. Any
                ' other value does nothing.
                If weighttype = "0" Then
                    qty = base
                    CheckSaleItemEntry()
                ElseIf weighttype = "1" Then
                    If Not Val(txtautoweight.Text) = 0 Then
                        ' For example, a scale text of "0.75" gives qty 0.75.
                        qty = txtautoweight.Text
                        CheckSaleItemEntry()
                    Else

                        txtpmankg.Clear()
                        txtpmangram.Clear()
                        txtpmanprice.Clear()
                        ' With uprice 40, base 1 and unit "kg", this shows "Rs. 40 Per & 1 kg".
                        lblpmanprice.Text = "Rs. " & uprice & " Per " & "& " & base & " " & baseunitname
                        panelmanual.Show()
                        panelmanual.BringToFront()
                    End If

                ElseIf weighttype = "2" Then
                    txtpmankg.Clear()
                    txtpmangram.Clear()
                    txtpmanprice.Clear()
                    lblpmanprice.Text = "Rs. " & uprice & " Per " & "& " & base & " " & baseunitname
                    panelmanual.Show()
                    panelmanual.BringToFront()
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Column 4 deletes the row, column 5 copies the row's name, rate, quantity, amount and list
    ''' price into members for the discount panel, and column 6 opens the note panel. myrowindex
    ''' records which row the note belongs to.
    ''' </summary>
    Private Sub dgvSellItems_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSellItems.CellClick
        Try

            If e.ColumnIndex = 4 Then
                dgvSellItems.Rows.RemoveAt(e.RowIndex)
            End If

            If e.ColumnIndex = 5 Then
                itm_name = dgvSellItems.Rows(e.RowIndex).Cells(0).Value
                itm_rate = dgvSellItems.Rows(e.RowIndex).Cells(1).Value
                itm_qty = dgvSellItems.Rows(e.RowIndex).Cells(2).Value
                itm_amount = dgvSellItems.Rows(e.RowIndex).Cells(3).Value
                mainprice = dgvSellItems.Rows(e.RowIndex).Cells(13).Value
                rbp2per.Checked = True
                txtp2discount.Clear()
                Panel2.Show()
                txtp2discount.Focus()
            End If

            If e.ColumnIndex = 6 Then
                Panel4.Location = New Point(350, 85)
                Panel4.Show()
                myrowindex = e.RowIndex
                txtinfo.Text = ""
                txtinfo.Text = dgvSellItems.Rows(e.RowIndex).Cells(16).Value
                txtinfo.Focus()
            End If

            ' Runs after any click, so a deleted row drops out of the totals at once.
            CalculateTotal()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub dgvSellItems_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSellItems.CellEndEdit
        Try

            ' Only quantity edits recompute the amount here. CalculateTotal then recomputes every
            ' row anyway. A quantity that is not a number counts as 0.
            If e.ColumnIndex = 2 Then
                dgvSellItems.Rows(e.RowIndex).Cells(2).Value = Val(dgvSellItems.Rows(e.RowIndex).Cells(2).Value)
                ' For example, rate 25 and quantity 3 store "75.00".
                dgvSellItems.Rows(e.RowIndex).Cells(3).Value = FormatNumber(dgvSellItems.Rows(e.RowIndex).Cells(1).Value * dgvSellItems.Rows(e.RowIndex).Cells(2).Value, 2)
            End If

            CalculateTotal()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Grid columns: 1 is the rate, 2 the quantity, 3 the amount, 12 the tax rate, 13 the list
    ''' price, 14 the discount and 15 the tax. With list price 50, rate 45, quantity 2 and tax rate
    ''' 5, the amount is 90.00, the discount is 2*50-90 = 10.00 and the tax is 4.5.
    ''' </summary>
    Private Sub CalculateTotal()
        Try
            subtot = 0
            totamt = 0
            taxtot = 0

            For i = 0 To dgvSellItems.Rows.Count - 1
                dgvSellItems.Rows(i).Cells(3).Value = FormatNumber(dgvSellItems.Rows(i).Cells(1).Value * dgvSellItems.Rows(i).Cells(2).Value, 2)
                discamt = FormatNumber((dgvSellItems.Rows(i).Cells(2).Value * dgvSellItems.Rows(i).Cells(13).Value) - dgvSellItems.Rows(i).Cells(3).Value, 2)
                dgvSellItems.Rows(i).Cells(14).Value = discamt
                subtot = subtot + dgvSellItems.Rows(i).Cells(3).Value

                ' A row whose tax rate is 0 gets no tax-amount write.
                If dgvSellItems.Rows(i).Cells(12).Value <> 0 Then
                    taxamt = (dgvSellItems.Rows(i).Cells(3).Value * dgvSellItems.Rows(i).Cells(12).Value) / 100
                    dgvSellItems.Rows(i).Cells(15).Value = taxamt
                    taxtot = taxtot + taxamt
                End If

            Next


            'calculate discount

            CalculateDiscount()


            lblsubtotal.Text = FormatNumber(subtot, 2)
            lbltax.Text = FormatNumber(taxtot, 2)
            ' The delivery charge is zeroed on every pass and taken again from the panel text. The
            ' charge labels are shown only when that text is not empty.
            dcharge = 0
            lbldeliverycharge.Text = FormatNumber(dcharge, 2)
            If txtpaneldcharge.Text <> "" Then
                Label20.Show()
                lbldeliverycharge.Show()
                lbldeliverycharge.Text = FormatNumber(txtpaneldcharge.Text, 2)
                dcharge = lbldeliverycharge.Text
            End If

            ' For example, 90 + 4.5 + 20 - 10 = 104.5. Math.Round rounds halves to even, so the
            ' label shows "104.00".
            totamt = subtot + taxtot + dcharge - disctot

            lbltotal.Text = FormatNumber(Math.Round(totamt, 0), 2)


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' A percent discount is a share of subtot, so 10 percent of 90 gives 9. A flat discount is the
    ''' entered amount. An empty discount box leaves the discount at 0.
    ''' </summary>
    Private Sub CalculateDiscount()
        Try
            disctot = 0
            lbldiscount.Text = FormatNumber(disctot, 2)

            If rbp3per.Checked Then
                If txtp3discount.Text <> "" Then
                    disctot = subtot * CDbl(txtp3discount.Text) / 100
                    lbldiscount.Text = FormatNumber(disctot, 2)

                    Label13.Show()
                    lbldiscount.Show()

                End If
            ElseIf rbp3amt.Checked Then
                If txtp3discount.Text <> "" Then
                    disctot = CDbl(txtp3discount.Text)
                    lbldiscount.Text = FormatNumber(disctot, 2)

                    Label13.Show()
                    lbldiscount.Show()

                End If
            End If

            ' With nothing billed, any entered discount is dropped, and the box itself is set to 0
            ' so it is not applied again.
            If subtot = 0 Then
                txtp3discount.Text = 0
                disctot = 0
                lbldiscount.Text = FormatNumber(disctot, 2)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Empties the grid and the discount, quantity and delivery inputs, then resets the order type
    ''' to index 1. CalculateTotal only ever shows the discount and delivery labels, so hiding them
    ''' has to happen here.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        dgvSellItems.Rows.Clear()
        txtp3discount.Clear()
        txtp2discount.Clear()
        txtpqty.Clear()
        txtpaneldcharge.Clear()
        CalculateTotal()
        Label13.Hide()
        lbldiscount.Hide()

        Label20.Hide()
        lbldeliverycharge.Hide()
        cmbordertype.SelectedIndex = 1

        CalculateTotal()

    End Sub

    ''' <summary>
    ''' Same shared scom5/sdr5 pair as FindCategoryName. A Nothing unit name is searched as an empty
    ''' string, and 0 is returned when no unit matches.
    ''' </summary>
    Public Function FindBaseUnitId(ByVal Unitstr As String) As Integer

        Dim result As Integer = 0
        scom5 = New SQLiteCommand("select id from baseunit where base_unit=@unit ", scon)
        scom5.Parameters.AddWithValue("@unit", If(Unitstr, ""))
        sdr5 = scom5.ExecuteReader()
        If sdr5.Read Then
            result = sdr5("id")
        End If
        sdr5.Close()
        Return result
    End Function

    Private Sub SaveInvoice()
        Try
            ' Saving is refused while the grid has a single row, its new-row placeholder, whatever
            ' the customer fields hold.
            If dgvSellItems.Rows.Count = 1 Then
                MsgBox("Select Customer and Enter Items", vbOKOnly, "No Data")
                Exit Sub
            End If

            ' The name is saved in proper case, the same form Checkcustomer searches with.
            txtcustname.Text = StrConv(txtcustname.Text, vbProperCase)
            ' The same new id fills two columns of the sale row, and every saleproduct row links
            ' back to it.
            myid = FindNextNo("sale")
            datestr = Format(Now(), "yyyy-MM-dd")

            ' Hour, minute and second are not zero-padded, so 14:05:09 gives "_14.5.9.txt" after
            ' the date part.
            invname = "Invoice" & myid & "_" & Now.Date.ToString.Replace("/", "-") & "_" & Now.Hour & "." & Now.Minute & "." & Now.Second & ".txt"
            ' The bill totals are read back from the label texts, so CalculateTotal must have run
            ' after the last change. The values are positional and must match the sale table's
            ' column order.
            scom1 = New SQLiteCommand("insert into sale values (" & Rep(lbldiscount.Text) & "," & Rep(lbltotal.Text) & ",'" & datestr & "'," & Rep(lblsubtotal.Text) & "," & Rep(lbltax.Text) & "," & Rep(lbldeliverycharge.Text) & "," & myid & "," & myid & ",@mobile,@area,@pincode,@invname,'No',@name,@ordertype) ", scon)
            scom1.Parameters.AddWithValue("@mobile", txtcustmobile.Text)
            scom1.Parameters.AddWithValue("@area", cmbarea.Text)
            scom1.Parameters.AddWithValue("@pincode", cmbpincode.Text)
            scom1.Parameters.AddWithValue("@invname", invname)
            scom1.Parameters.AddWithValue("@name", txtcustname.Text)
            scom1.Parameters.AddWithValue("@ordertype", cmbordertype.Text)
            scom1.ExecuteNonQuery()

            ' Stops at Count - 2 to leave out the grid's trailing new-row placeholder.
            For i = 0 To dgvSellItems.Rows.Count - 2
                itmsrtname = dgvSellItems.Rows(i).Cells(0).Value
                uprice = dgvSellItems.Rows(i).Cells(1).Value
                qty = dgvSellItems.Rows(i).Cells(2).Value
                tprice = dgvSellItems.Rows(i).Cells(3).Value
                itmcode = dgvSellItems.Rows(i).Cells(7).Value
                itmlngname = dgvSellItems.Rows(i).Cells(8).Value
                catid = dgvSellItems.Rows(i).Cells(9).Value
                baseunitname = dgvSellItems.Rows(i).Cells(11).Value
                taxrate = dgvSellItems.Rows(i).Cells(12).Value
                mainprice = dgvSellItems.Rows(i).Cells(13).Value
                discamt = dgvSellItems.Rows(i).Cells(14).Value
                taxamt = dgvSellItems.Rows(i).Cells(15).Value
                extratext = dgvSellItems.Rows(i).Cells(16).Value

                ' The category name is looked up again from the stored id for each row rather than
                ' read from the grid.
                catname = FindCategoryName(catid)

                ' Each line gets its own id from FindNextNo before its insert.
                mysaleproductid = FindNextNo("saleproduct")
                scom1 = New SQLiteCommand("insert into saleproduct values (" & catid & ",@lngname,@unitname," & itmcode & ",@catname,@srtname," & uprice & "," & qty & "," & discamt & "," & taxamt & "," & tprice & "," & mainprice & "," & myid & "," & mysaleproductid & ",@extratext) ", scon)
                scom1.Parameters.AddWithValue("@lngname", If(itmlngname, ""))
                scom1.Parameters.AddWithValue("@unitname", If(baseunitname, ""))
                scom1.Parameters.AddWithValue("@catname", If(catname, ""))
                scom1.Parameters.AddWithValue("@srtname", If(itmsrtname, ""))
                scom1.Parameters.AddWithValue("@extratext", If(extratext, ""))
                scom1.ExecuteNonQuery()


                unitid = FindBaseUnitId(baseunitname)

                ' Records each line's quantity against its item code as a "Sale" entry marked
                ' "Minus", tagged with the sale id.
                CreateLedgerEntry(itmcode, itmsrtname, qty, "Sale", myid, "Minus")

            Next
            ' Runs only after the sale and every line have been written without an exception.
            CreatePDF()

        Catch ex As Exception
            MsgBox(ex.Message & ex.Source, vbOKOnly, "Error in SaveInvoice")
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same reset as cmdcancel and also clears the customer details.
    ''' </summary>
    Private Sub CreatePDFClearInfo()
        Try
            ClearCustDetails()
            dgvSellItems.Rows.Clear()
            txtp3discount.Clear()
            txtp2discount.Clear()
            txtpqty.Clear()
            txtpaneldcharge.Clear()
            CalculateTotal()
            Label13.Hide()
            lbldiscount.Hide()

            Label20.Hide()
            lbldeliverycharge.Hide()
            cmbordertype.SelectedIndex = 1
        Catch ex As Exception
            MsgBox(ex.Message & ex.Source, vbOKOnly, "Error in CreatePDFClearInfo")
        End Try
    End Sub

    ''' <summary>
    ''' Only opens the payment panel with cash preselected. Nothing is saved here.
    ''' </summary>
    Private Sub cmdpay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdpay.Click
        rbcash.Checked = True
        panelpay.Location = New Point(350, 85)
        panelpay.Show()
        panelpay.BringToFront()

    End Sub


    ''' <summary>
    ''' Looks a customer up by the proper-cased name, or by mobile when the name is empty, and does
    ''' nothing when both are empty. A new customer row with the next id is inserted only when the
    ''' lookup finds no match, so a returning customer is never added twice under the same name or
    ''' mobile.
    ''' </summary>
    Private Sub Checkcustomer()
        If txtcustname.Text <> "" Then
            txtcustname.Text = StrConv(txtcustname.Text, vbProperCase)
            scom1 = New SQLiteCommand("select * from customer where cust_namenew=@name ", scon)
            scom1.Parameters.AddWithValue("@name", txtcustname.Text)
            sdr1 = scom1.ExecuteReader()
            If Not sdr1.Read() Then
                mycustid = FindNextNo("customer")
                scom1 = New SQLiteCommand("insert into customer values (@name,@mobile,@area,'No',@pincode," & mycustid & ") ", scon)
                scom1.Parameters.AddWithValue("@name", txtcustname.Text)
                scom1.Parameters.AddWithValue("@mobile", txtcustmobile.Text)
                scom1.Parameters.AddWithValue("@area", cmbarea.Text)
                scom1.Parameters.AddWithValue("@pincode", cmbpincode.Text)
                scom1.ExecuteNonQuery()
            End If
            sdr1.Close()
        ElseIf txtcustmobile.Text <> "" Then
            scom1 = New SQLiteCommand("select * from customer where cust_mobilenew=@mobile ", scon)
            scom1.Parameters.AddWithValue("@mobile", txtcustmobile.Text)
            sdr1 = scom1.ExecuteReader()
            If Not sdr1.Read() Then
                mycustid = FindNextNo("customer")
                scom1 = New SQLiteCommand("insert into customer values (@name,@mobile,@area,'No',@pincode," & mycustid & ") ", scon)
                scom1.Parameters.AddWithValue("@name", txtcustname.Text)
                scom1.Parameters.AddWithValue("@mobile", txtcustmobile.Text)
                scom1.Parameters.AddWithValue("@area", cmbarea.Text)
                scom1.Parameters.AddWithValue("@pincode", cmbpincode.Text)
                scom1.ExecuteNonQuery()
            End If
            sdr1.Close()
        End If
    End Sub

End Class
