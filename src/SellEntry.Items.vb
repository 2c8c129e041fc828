' Builds the product picker of the sale screen and turns a chosen product into a line of the sale
' grid. FillItems and the category list handler look up a category id by name. They then read that
' category's products in seqid order and place one clickable PictureBox tile per product into
' PanelItems, wrapping rows by width. Lookups by name or code load one product row into form-level
' fields such as itmsrtname, uprice, base, weighttype and editprice. The chosen route then sets
' qty and calls CheckSaleItemEntry, which merges or appends a row in dgvSellItems and calls
' CalculateTotal. Those fields must be loaded before qty is set from the base, the scale weight
' box, the typed quantity or the fixed gram buttons.
Imports System.Data.SQLite

Partial Public Class SellEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the tiles for the category named in MSCatName, sized by MyRStyleId (1, 2 and 3 give
    ''' 200, 150 and 100 pixel squares), and ticks the matching style menu item on ObjMain. Any
    ''' exception ends the listing where it stopped and closes the reader, so the tiles already
    ''' added stay in the panel.
    ''' </summary>
    Public Sub FillItems()
        Try
            Dim g As Graphics
            Dim txt As String
            Dim img As Image
            Dim pic As PictureBox
            ' Tiles from the previous listing are dropped, and placement restarts at the top-left
            ' position (10,10) held in the shared lft and tp fields.
            PanelItems.Controls.Clear()
            PanelItems.VerticalScroll.Visible = False
            ' All three menu ticks are cleared first, so at most one style stays checked after the
            ' If chain.
            ObjMain.mnustyle1.Checked = False
            ObjMain.mnustyle2.Checked = False
            ObjMain.mnustyle3.Checked = False
            If MyRStyleId = 1 Then
                ObjMain.mnustyle1.Checked = True
            ElseIf MyRStyleId = 2 Then
                ObjMain.mnustyle2.Checked = True
            ElseIf MyRStyleId = 3 Then
                ObjMain.mnustyle3.Checked = True
            End If
            lft = 10
            tp = 10
            ' The category name is bound as a parameter, and the id it yields is then written into
            ' the text of the product query.
            scom1 = New SQLite.SQLiteCommand("select id from category where category_name=@catname ", scon)
            scom1.Parameters.AddWithValue("@catname", MSCatName)
            mycatid = scom1.ExecuteScalar()
            scom1 = New SQLite.SQLiteCommand("select * from product where categorytype=" & mycatid & " order by seqid", scon)
            '======== Start Reader =========
            sdr1 = scom1.ExecuteReader
            Do While sdr1.Read
                pic = New PictureBox
                AddHandler pic.Click, AddressOf CustomPic_Click
                If MyRStyleId = 1 Then
                    pic.Width = 200
                    pic.Height = 200
                ElseIf MyRStyleId = 2 Then
                    pic.Width = 150
                    pic.Height = 150
                ElseIf MyRStyleId = 3 Then
                    pic.Width = 100
                    pic.Height = 100
                End If
                pic.Top = tp
                pic.Left = lft
                pic.SizeMode = PictureBoxSizeMode.StretchImage
                pic.BorderStyle = BorderStyle.FixedSingle
                ' The folder and the stored file name are joined as they are, with no separator
                ' added between them.
                picstr = imagedir & sdr1("prdimage")
                ' A picture that is missing gives a blank tile, and the tiles after it still show.
                img = If(IO.File.Exists(picstr), Image.FromFile(picstr), New Bitmap(240, 240))
                g = Graphics.FromImage(img)
                ' The caption is the short name and, on a second line, the retail price to two
                ' decimals, "@", the base quantity and FindUnit's text for the unit type; a price
                ' of 120 and a base of 1 give "120.00 @ 1" followed by the unit.
                txt = sdr1("prdshortname") & vbCrLf & FormatNumber(sdr1("prdretailprice"), 2) & " @ " & sdr1("base") & " " & FindUnit(sdr1("baseunittype"))

                ' The tile's Name carries the product id, and a click handler can read it from its
                ' sender; the category-list handler stores the caption text there instead.
                pic.Name = sdr1("id")
                ' The caption is drawn only for the two larger styles. It is drawn at y=165 on the
                ' source image, which StretchImage then scales to the tile, so it sits near the
                ' bottom of a 240-pixel blank.
                If MyRStyleId = 1 Or MyRStyleId = 2 Then
                    Using f As New Font("Tahoma", 14), b As New SolidBrush(Color.Blue)
                        g.DrawString(txt, f, b, 5, 165)
                    End Using
                End If
                g.Dispose()
                ' The tile keeps a copy, so the source image and its file are released.
                pic.Image = New Bitmap(img)
                img.Dispose()
                PanelItems.Controls.Add(pic)
                ' Each style steps right by tile size plus a 10-pixel gap and wraps when the next
                ' tile would pass its limit. For style 1, tiles go at 10, 220 and 430; the next
                ' lft, 640, gives 840 > 800, so the row wraps with 3 tiles. Style 2 fits 4 tiles
                ' per row (the 5th would end at 800 > 650), and style 3 fits 6 tiles (the 7th
                ' would end at 770 > 700).
                If MyRStyleId = 1 Then
                    lft = lft + 200 + 10
                    If (lft + 200) > 800 Then
                        tp = tp + 200 + 10
                        lft = 10
                    End If
                ElseIf MyRStyleId = 2 Then
                    lft = lft + 150 + 10
                    If (lft + 150) > 650 Then
                        tp = tp + 150 + 10
                        lft = 10
                    End If
                ElseIf MyRStyleId = 3 Then
                    lft = lft + 100 + 10
                    If (lft + 100) > 700 Then
                        tp = tp + 100 + 10
                        lft = 10
                    End If
                End If
            Loop
            sdr1.Close()
        Catch ex As Exception
            ' Closes a reader left open by a failure in the middle of the loop; the tiles built so
            ' far remain in the panel.
            If sdr1 IsNot Nothing Then sdr1.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Lists the category clicked in lstcategory the same way, but always with 200-pixel tiles and
    ''' an unscaled, centred image, always draws the caption, and leaves the style menu ticks as
    ''' they are.
    ''' </summary>
    Private Sub lstcategory_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstcategory.SelectedIndexChanged
        Try
            Dim g As Graphics
            Dim txt As String
            Dim img As Image
            Dim pic As PictureBox
            PanelItems.Controls.Clear()
            PanelItems.VerticalScroll.Visible = False
            lft = 10
            tp = 10
            scom1 = New SQLite.SQLiteCommand("select id from category where category_name=@catname ", scon)
            scom1.Parameters.AddWithValue("@catname", lstcategory.SelectedItem.ToString)
            mycatid = scom1.ExecuteScalar()
            scom1 = New SQLite.SQLiteCommand("select * from product where categorytype=" & mycatid & " order by Seqid", scon)
            '======== Start Reader =========
            sdr1 = scom1.ExecuteReader
            Do While sdr1.Read
                pic = New PictureBox
                AddHandler pic.Click, AddressOf CustomPic_Click
                pic.Width = 200
                pic.Height = 200
                pic.Top = tp
                pic.Left = lft
                ' CenterImage shows the image at its own size, cropped to the 200-pixel tile
                ' around its centre. A 240-pixel blank shows its rows 20 to 220, so the caption at
                ' y=165 stays visible; on a larger picture that row can fall outside the tile.
                pic.SizeMode = PictureBoxSizeMode.CenterImage
                pic.BorderStyle = BorderStyle.FixedSingle
                picstr = imagedir & sdr1("prdimage")
                ' A picture that is missing gives a blank tile, and the tiles after it still show.
                img = If(IO.File.Exists(picstr), Image.FromFile(picstr), New Bitmap(240, 240))
                g = Graphics.FromImage(img)
                txt = sdr1("prdshortname") & vbCrLf & FormatNumber(sdr1("prdretailprice"), 2) & " @ " & sdr1("base") & " " & FindUnit(sdr1("baseunittype"))

                ' Unlike FillItems, the tile's Name is the caption text rather than the product
                ' id.
                pic.Name = txt
                Using f As New Font("Tahoma", 14), b As New SolidBrush(Color.Blue)
                    g.DrawString(txt, f, b, 5, 165)
                End Using
                g.Dispose()
                pic.Image = New Bitmap(img)
                img.Dispose()
                PanelItems.Controls.Add(pic)
                ' The fixed 200-pixel step wraps after 3 tiles per row, as in style 1.
                lft = lft + 200 + 10
                If (lft + 200) > 800 Then
                    tp = tp + 200 + 10
                    lft = 10
                End If
            Loop
            sdr1.Close()
        Catch ex As Exception
            If sdr1 IsNot Nothing Then sdr1.Close()
        End Try
    End Sub
    Private Sub cmdpcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpcancel.Click
        Panel1.Hide()
    End Sub
    Private Sub cmdpadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpadd.Click
        ' The typed quantity is turned into a number and checked for zero in CheckSaleItemEntry;
        ' empty or non-numeric text gives 0.
        qty = Val(txtpqty.Text)
        CheckSaleItemEntry()
        Panel1.Hide()
    End Sub
    ''' <summary>
    ''' Adds qty of the product loaded into the item fields to the grid, or merges it into that
    ''' product's existing row. A qty of 0 does nothing, which covers empty or non-numeric typed
    ''' quantities and lookups that set no quantity.
    ''' </summary>
    Private Sub CheckSaleItemEntry()
        If qty <> 0 Then
            itmexist = False
            ' Count - 2 leaves out the last row, which this loop treats as the grid's empty
            ' new-entry row. Rows are matched on the short name in column 0, and only the first
            ' match is changed.
            For i = 0 To (dgvSellItems.Rows.Count - 2)
                If itmsrtname = dgvSellItems.Rows(i).Cells(0).Value Then
                    ' For weighttype "0" the existing quantity grows by one base unit whatever qty
                    ' was, and qty becomes the new total. For example, 2.00 with a base of 1
                    ' becomes 3.00, and at a rate of 50 the amount becomes 150.00. Any rate edited
                    ' earlier is reset to uprice.
                    If weighttype = "0" Then
                        dgvSellItems.Rows(i).Cells(2).Value = FormatNumber((dgvSellItems.Rows(i).Cells(2).Value + base), 2)
                        qty = dgvSellItems.Rows(i).Cells(2).Value
                        dgvSellItems.Rows(i).Cells(1).Value = FormatNumber(uprice, 2)
                    Else
                        dgvSellItems.Rows(i).Cells(1).Value = FormatNumber(uprice, 2)
                        dgvSellItems.Rows(i).Cells(2).Value = FormatNumber(qty, 2)
                    End If
                    ' Cells hold FormatNumber strings, and VB converts them back to numbers for
                    ' the multiplication; the amount is the row's rate times the final qty.
                    dgvSellItems.Rows(i).Cells(3).Value = FormatNumber(dgvSellItems.Rows(i).Cells(1).Value * qty, 2)
                    itmexist = True
                    Exit For
                End If
            Next
            ' A new row fills columns 0 to 3 and 7 to 13 from the loaded product fields; columns 4
            ' to 6 are left empty here.
            If itmexist = False Then
                j = dgvSellItems.Rows.Add()
                dgvSellItems.Item(0, j).Value = itmsrtname
                dgvSellItems.Item(1, j).Value = FormatNumber(uprice, 2)
                dgvSellItems.Item(2, j).Value = FormatNumber(qty, 2)
                dgvSellItems.Item(3, j).Value = FormatNumber(uprice * qty, 2)
                dgvSellItems.Item(7, j).Value = itmcode
                dgvSellItems.Item(8, j).Value = itmlngname
                dgvSellItems.Item(9, j).Value = catid
                dgvSellItems.Item(10, j).Value = base
                dgvSellItems.Item(11, j).Value = baseunitname
                dgvSellItems.Item(12, j).Value = taxrate
                dgvSellItems.Item(13, j).Value = mainprice
            End If
            ' After any change the totals are recomputed, and both lookup boxes are cleared for
            ' the next item.
            CalculateTotal()
            txtitemcode.Clear()
            txtitemname.Clear()
        End If

    End Sub
    Private Sub cmdp2cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdp2cancel.Click
        Panel2.Hide()
    End Sub
    ''' <summary>
    ''' Applies the chosen line adjustment to itm_rate and itm_amount. Percent: a rate of 200 with
    ''' 10 gives 180. Amount: an amount of 300 less 30 gives 270, and with itm_qty 3 the rate
    ''' becomes 90. Change: the typed value becomes the rate. An empty box leaves the values
    ''' unchanged. The text is used in arithmetic through VB's implicit conversion.
    ''' </summary>
    Private Sub cmdp2save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdp2save.Click
        If rbp2per.Checked = True Then
            If txtp2discount.Text <> "" Then
                itm_rate = itm_rate - ((itm_rate * txtp2discount.Text) / 100)
            End If

        ElseIf rbp2amt.Checked = True Then
            If txtp2discount.Text <> "" Then
                itm_amount = itm_amount - txtp2discount.Text
                itm_rate = itm_amount / itm_qty
            End If

        ElseIf rbp2change.Checked = True Then
            If txtp2discount.Text <> "" Then
                itm_rate = txtp2discount.Text
            End If
        End If
        ' Every non-placeholder row whose short name equals itm_name gets the same rate and
        ' amount, and then totals are recomputed.
        For i = 0 To (dgvSellItems.Rows.Count - 2)
            If dgvSellItems.Rows(i).Cells(0).Value = itm_name Then
                dgvSellItems.Rows(i).Cells(1).Value = FormatNumber(itm_rate, 2)
                dgvSellItems.Rows(i).Cells(3).Value = FormatNumber(itm_amount, 2)

            End If
        Next
        CalculateTotal()
        Panel2.Hide()
    End Sub
    ''' <summary>
    ''' Opens the bill discount panel with an empty box and percent preselected, so typing starts in
    ''' the value box.
    ''' </summary>
    Private Sub cmddiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddiscount.Click
        txtp3discount.Clear()
        Panel3.Show()
        rbp3per.Checked = True
        txtp3discount.Focus()
    End Sub
    ''' <summary>
    ''' Recomputes totals and hides the discount label and value as the panel closes.
    ''' </summary>
    Private Sub cmdp3cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdp3cancel.Click
        CalculateTotal()
        Panel3.Hide()
        Label13.Hide()
        lbldiscount.Hide()
    End Sub
    ''' <summary>
    ''' Only recomputes totals and closes the panel; the discount figures are left to
    ''' CalculateTotal.
    ''' </summary>
    Private Sub cmdp3save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdp3save.Click
        CalculateTotal()
        Panel3.Hide()
    End Sub
    ''' <summary>
    ''' Looks up the typed short name. It then either asks for a price (Panel5), adds the base
    ''' quantity, uses the scale weight, or opens the manual weight panel, depending on editprice
    ''' and weighttype. Any exception is silently ignored.
    ''' </summary>
    Private Sub txtitemname_LostFocus(sender As Object, e As System.EventArgs) Handles txtitemname.LostFocus
        Try
            If txtitemname.Text <> "" Then
                ' Resetting qty to its numeric default of 0 and the short name to empty means a
                ' failed lookup leaves nothing that CheckSaleItemEntry would add.
                qty = Nothing
                itmsrtname = "" 'clear  variables data
                scom1 = New SQLiteCommand("select * from product where prdshortname=@name ", scon)
                scom1.Parameters.AddWithValue("@name", txtitemname.Text)
                sdr1 = scom1.ExecuteReader
                ' Only the first matching product row is used.
                If sdr1.Read Then
                    itmsrtname = sdr1("prdshortname")
                    uprice = sdr1("prdretailprice")
                    itmlngname = sdr1("prdlongname")
                    itmcode = sdr1("prdid")
                    catid = sdr1("categorytype")
                    base = sdr1("base")
                    baseunitname = FindUnit(sdr1("baseunittype"))
                    taxrate = sdr1("prdtaxrate")
                    weighttype = sdr1("weightauto")
                    editprice = sdr1("prdpriceedit")
                    mainprice = uprice
                End If
                sdr1.Close()
                ' An empty short name after the read means no product matched.
                If itmsrtname <> "" Then
                    ' Products whose price may be edited open Panel5 prefilled with the retail
                    ' price, and no quantity is set on this path.
                    If editprice = "yes" Then
                        Panel5.Location = New Point(350, 85)
                        Panel5.Show()
                        txtprice.Text = uprice
                        txtprice.Focus()
                        txtprice.SelectAll()
                    Else
                        If weighttype = "0" Then
                            qty = base
                            CheckSaleItemEntry()
                        ElseIf weighttype = "1" Then
                            ' Val gives the leading number of the box text, and Nothing compares
                            ' as 0. A non-zero weight is used as the quantity; a blank or zero
                            ' weight opens the manual panel.
                            If Val(txtautoweight.Text) <> Nothing Then
                                qty = txtautoweight.Text
                                CheckSaleItemEntry()
                            Else
                                txtpmankg.Clear()
                                txtpmangram.Clear()
                                txtpmanprice.Clear()
                                ' The label shows the price per base quantity, for example a price
                                ' of 120 and a base of 1 show "Rs. 120 Per & 1" followed by the
                                ' unit name.
                                lblpmanprice.Text = "Rs. " & uprice & " Per & " & base & " " & baseunitname
                                panelmanual.Show()
                                panelmanual.BringToFront()
                            End If
                        ElseIf weighttype = "2" Then
                            txtpmankg.Clear()
                            txtpmangram.Clear()
                            txtpmanprice.Clear()
                            lblpmanprice.Text = "Rs. " & uprice & " Per & " & base & " " & baseunitname
                            panelmanual.Show()
                            panelmanual.BringToFront()
                        End If
                    End If
                Else
                    ' The box is refocused with its text selected so the entry can be corrected at
                    ' once.
                    MsgBox("Item not exist.", MsgBoxStyle.OkOnly, "Not Exist")
                    txtitemname.Focus()
                    txtitemname.SelectAll()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the name lookup, keyed by the product code in prdid.
    ''' </summary>
    Private Sub txtitemcode_LostFocus(sender As Object, e As System.EventArgs) Handles txtitemcode.LostFocus
        Try
            If txtitemcode.Text <> "" Then
                itmsrtname = ""  'clear  variables data
                qty = Nothing
                scom1 = New SQLiteCommand("select * from product where prdid=@id", scon)
                scom1.Parameters.AddWithValue("@id", txtitemcode.Text)
                sdr1 = scom1.ExecuteReader
                If sdr1.Read Then
                    itmsrtname = sdr1("prdshortname")
                    uprice = sdr1("prdretailprice")
                    itmlngname = sdr1("prdlongname")
                    itmcode = sdr1("prdid")
                    catid = sdr1("categorytype")
                    base = sdr1("base")
                    baseunitname = FindUnit(sdr1("baseunittype"))
                    taxrate = sdr1("prdtaxrate")
                    weighttype = sdr1("weightauto")
                    editprice = sdr1("prdpriceedit")
                    mainprice = uprice
                End If
                sdr1.Close()
                If itmsrtname <> "" Then
                    If editprice = "yes" Then
                        Panel5.Location = New Point(350, 85)
                        Panel5.Show()
                        txtprice.Text = uprice
                        txtprice.Focus()
                        txtprice.SelectAll()
                    Else
                        If weighttype = "0" Then
                            qty = base
                            CheckSaleItemEntry()

                        ElseIf weighttype = "1" Then

                            If Val(txtautoweight.Text) <> Nothing Then
                                qty = txtautoweight.Text
                                CheckSaleItemEntry()
                            Else
                                txtpmankg.Clear()
                                txtpmangram.Clear()
                                txtpmanprice.Clear()
                                lblpmanprice.Text = "Rs. " & uprice & " Per & " & base & " " & baseunitname
                                panelmanual.Show()
                                panelmanual.BringToFront()
                            End If
                        ElseIf weighttype = "2" Then
                            txtpmankg.Clear()
                            txtpmangram.Clear()
                            txtpmanprice.Clear()
                            lblpmanprice.Text = "Rs. " & uprice & " Per & " & base & " " & baseunitname
                            panelmanual.Show()
                            panelmanual.BringToFront()
                        End If
                    End If
                Else
                    MsgBox("Item not exist.", MsgBoxStyle.OkOnly, "Not Exist")
                    txtitemcode.Focus()
                    txtitemcode.SelectAll()
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
    Private Sub ReadScaleWeight(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim sport As New System.IO.Ports.SerialPort
        Dim counter As Integer
        Dim alldata As String
        Dim strArray(1000) As String
        sport = New System.IO.Ports.SerialPort
        With sport
            .PortName = "COM8"
            .BaudRate = 9600
            .Parity = System.IO.Ports.Parity.None
            .DataBits = 8
            .StopBits = System.IO.Ports.StopBits.One
            .Handshake = System.IO.Ports.Handshake.RequestToSend
            .DtrEnable = True
            .RtsEnable = True
            .NewLine = vbCrLf
        End With
        sport.Open()
        alldata = ""
        ' Until at least 21 lines have arrived, reading strArray(20) throws; the Catch discards
        ' that exception and the loop keeps reading.
        Do While True
            Try
                alldata = alldata & sport.ReadExisting
                ' CR LF pairs become LF, so the split on LF yields one entry per line without
                ' stray CR characters.
                alldata = alldata.Replace(vbCr + vbLf, vbLf)
                strArray = alldata.Split(vbLf)
                counter = strArray.Length
                If strArray(1) = strArray(10) = strArray(20) Then
                    txtautoweight.Text = strArray(1)
                    Exit Do
                End If
            Catch ex As Exception
            End Try
        Loop
        sport.Close()

    End Sub
    ''' <summary>
    ''' Copies AutoWeight into the box on every tick; this is the value the weighttype "1" lookups
    ''' read.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        txtautoweight.Text = AutoWeight
    End Sub
    ''' <summary>
    ''' Clears only the manual entry boxes; the panel stays open.
    ''' </summary>
    Private Sub cmdpmanclear_Click(sender As System.Object, e As System.EventArgs) Handles cmdpmanclear.Click
        txtpmangram.Clear()
        txtpmankg.Clear()
        txtpmanprice.Clear()
    End Sub
    Private Sub cmdpmanclose_Click(sender As System.Object, e As System.EventArgs) Handles cmdpmanclose.Click
        panelmanual.Hide()
    End Sub
    ''' <summary>
    ''' Each gram button sets qty to its number divided by 1000, so btngm50 gives 0.05 and btngm450
    ''' gives 0.45. It then adds or replaces the line and closes the manual panel.
    ''' </summary>
    Private Sub btngm50_Click(sender As System.Object, e As System.EventArgs) Handles btngm50.Click
        qty = 0.05
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub
    Private Sub btngm100_Click(sender As System.Object, e As System.EventArgs) Handles btngm100.Click
        qty = 0.1
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub
    Private Sub btngm150_Click(sender As System.Object, e As System.EventArgs) Handles btngm150.Click
        qty = 0.15
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub
    Private Sub btngm200_Click(sender As System.Object, e As System.EventArgs) Handles btngm200.Click
        qty = 0.2
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub
    Private Sub btngm250_Click(sender As System.Object, e As System.EventArgs) Handles btngm250.Click
        qty = 0.25
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub
    Private Sub btngm300_Click(sender As System.Object, e As System.EventArgs) Handles btngm300.Click
        qty = 0.3
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub
    Private Sub btngm350_Click(sender As System.Object, e As System.EventArgs) Handles btngm350.Click
        qty = 0.35
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub
    Private Sub btngm400_Click(sender As System.Object, e As System.EventArgs) Handles btngm400.Click
        qty = 0.4
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub
    Private Sub btngm450_Click(sender As System.Object, e As System.EventArgs) Handles btngm450.Click
        qty = 0.45
        CheckSaleItemEntry()
        panelmanual.Hide()
    End Sub
End Class
