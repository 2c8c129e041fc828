Imports System.IO

''' <summary>Sell Entry: the bill, the customer and the invoice, on a POS database with items of each weight type.</summary>
Public Class SellTests
    Inherits Fixture

    ''' <summary>
    ''' The Sell Entry form opened in the constructor; each test drives this one instance.
    ''' </summary>
    Private se As SellEntry

    Public Sub New()
        ' Pictures are named from the program's folder, as the code joins them.
        Dim image = Path.Combine(Folder, "item.png")
        Using b As New Drawing.Bitmap(200, 200)
            b.Save(image, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' The stored path climbs one ".." per slash in the startup path and then names the image
        ' absolutely, so the code's join still reaches it. A startup path of /a/b has two slashes,
        ' which gives /../.. followed by /f/item.png; joined, /a/b/../../f/item.png resolves to
        ' /f/item.png.
        Dim picture = String.Concat(Enumerable.Repeat("/..", Application.StartupPath.Count(Function(c) c = "/"c))) & image
        ' Items 1 and 4 fall under Shoes and items 2 and 3 under Care, which gives two category
        ' buttons.
        Pos("insert into category values (1,'Shoes'),(2,'Care')")
        Pos("insert into baseunit values (1,'Pair'),(2,'Kg')")
        ' As the tile test shows, the tenth value is the weight type: '0' adds one unit per click,
        ' '1' takes the auto weight and '2' opens the manual panel. 'yes' on item 4 asks for a
        ' price. Only Runner carries tax (12 %).
        Pos("insert into product values (1,101,'Runner','Runner Shoe',1000,1,1,1,12,'0','no',1,?)", picture)
        Pos("insert into product values (2,102,'Polish','Shoe Polish',200,2,1,2,0,'1','no',1,?)", picture)
        Pos("insert into product values (3,103,'Laces','Shoe Laces',50,2,1,2,0,'2','no',2,?)", picture)
        Pos("insert into product values (4,104,'Custom','Custom Shoe',900,1,1,1,0,'0','yes',2,?)", picture)
        ' Customer id 1 has an empty address, which Sell Entry shows as Address Not Found.
        Pos("insert into customer values ('Asha','9876543210','','Pune','MH','411001','',  'No',1)")
        ObjMain.Show()
        ObjMain.mnusellentry.PerformClick()
        se = MSellEntry
    End Sub

    Private Sub ClickControl(ByVal c As Control)
        ' Tiles are clicked through Control's protected OnClick by reflection, because a Control
        ' in general has no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Function Tile(ByVal id As Integer) As Control
        ' Tiles are named by product id, so Tile(4) is the Custom item's tile.
        Return se.PanelItems.Controls(CStr(id))
    End Function

    Private Function Lines() As List(Of String)
        ' Gives the name, price, quantity and line total of each line, skipping the grid's new
        ' row.
        Return se.dgvSellItems.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value & "|" & r.Cells(1).Value & "|" & r.Cells(2).Value & "|" & r.Cells(3).Value)).ToList()
    End Function

    ''' <summary>Pays the bill; the box that tells the invoice could not be printed here is answered.</summary>
    Private Sub Pay(ByVal credit As Boolean)
        ' The pay button opens the payment panel; credit is chosen there before OK, and the reply
        ' is set first because OK shows the print box.
        se.cmdpay.PerformClick()
        If credit Then se.rbcredit.Checked = True
        Answer(DialogResult.OK)
        se.cmbpanelpayok.PerformClick()
    End Sub

    <Fact>
    Public Sub OpensWithCategoriesAndTheFirstCategorysTiles()
        Assert.Equal({"Shoes", "Care"}, se.PanelCategory.Controls.Cast(Of Control).Select(Function(c) c.Text))
        Assert.Equal({"1", "4"}, se.PanelItems.Controls.Cast(Of Control).Select(Function(c) c.Name))
        ' Tile 1 is as wide as its 200-pixel picture.
        Assert.Equal(200, Tile(1).Width)
        CType(se.PanelCategory.Controls("Care"), Button).PerformClick()
        Assert.Equal({"2", "3"}, se.PanelItems.Controls.Cast(Of Control).Select(Function(c) c.Name))
        ' An item whose picture is missing gets a blank tile, and the items after it still show.
        Pos("insert into product values (5,105,'Boot','Boot',3000,1,1,1,0,'0','no',0,'/nowhere/boot.png')")
        ' Clicking Shoes again rebuilds the tiles from the database, so item 5 appears; it comes
        ' first, ahead of 1 and 4, and its missing picture stops nothing.
        CType(se.PanelCategory.Controls("Shoes"), Button).PerformClick()
        Assert.Equal({"5", "1", "4"}, se.PanelItems.Controls.Cast(Of Control).Select(Function(c) c.Name))
    End Sub

    <Fact>
    Public Sub ComingBackToTheFormKeepsTheListsAndTheChosenOrderType()
        se.cmbordertype.SelectedIndex = 3
        ' After two activations the lists still hold 1 customer and 4 item codes, not 2 and 8, and
        ' the order type stays at index 3.
        Raise(se, "SellEntry_Activated")
        Raise(se, "SellEntry_Activated")
        Assert.Equal(3, se.cmbordertype.SelectedIndex)
        Assert.Equal(1, se.txtcustname.AutoCompleteCustomSource.Count)
        Assert.Equal(4, se.txtitemcode.AutoCompleteCustomSource.Count)
    End Sub

    <Fact>
    Public Sub ATileAddsItsItemByItsWeightType()
        ClickControl(Tile(1))
        ClickControl(Tile(1))
        ' The Custom item asks for its price in Panel5, and 750 replaces its stored 900.
        ClickControl(Tile(4))
        Assert.True(se.Panel5.Visible)
        se.txtprice.Text = "750"
        se.cmdp5save.PerformClick()
        CType(se.PanelCategory.Controls("Care"), Button).PerformClick()
        ' Both the shared AutoWeight and the text box are set before the Polish tile reads the
        ' weight.
        AutoWeight = "2.5"
        se.txtautoweight.Text = AutoWeight
        ClickControl(Tile(2))
        ClickControl(Tile(3))
        Assert.True(se.panelmanual.Visible)
        se.btnkg2.PerformClick()
        ' Runner twice gives 2 × 1,000 = 2,000; Custom once gives 750; Polish gives 2.5 × 200 =
        ' 500; Laces by the 2 kg button gives 2 × 50 = 100.
        Assert.Equal({"Runner|1,000.00|2.00|2,000.00", "Custom|750.00|1.00|750.00", "Polish|200.00|2.50|500.00", "Laces|50.00|2.00|100.00"}, Lines())
        ' An empty quantity adds nothing.
        se.txtpqty.Text = ""
        ' With the quantity box empty, the add button leaves the four lines as they are.
        se.cmdpadd.PerformClick()
        Assert.Equal(4, Lines().Count)
    End Sub

    <Fact>
    Public Sub TheManualPanelsKeypadGivesTheWeightForAPrice()
        CType(se.PanelCategory.Controls("Care"), Button).PerformClick()
        ClickControl(Tile(3))
        se.btn7.PerformClick()
        se.btn5.PerformClick()
        ' Keys 7 and 5 enter a price of 75, and 75 ÷ 50 per kg gives 1.500 kg.
        Assert.Equal("1.500", se.txtpmankg.Text)
        se.cmdpmanok.PerformClick()
        Assert.Equal({"Laces|50.00|1.50|75.00"}, Lines())
    End Sub

    <Fact>
    Public Sub AnItemIsFoundByCodeOrShortNameAndAnUnknownOneIsRefused()
        se.txtitemcode.Text = "101"
        Raise(se, "txtitemcode_LostFocus")
        se.txtitemname.Text = "Runner"
        ' The code and the short name find the same item, and the second find raises the one line
        ' to 2 instead of adding another.
        Raise(se, "txtitemname_LostFocus")

        Assert.Equal({"Runner|1,000.00|2.00|2,000.00"}, Lines())
        se.txtitemcode.Text = "999"
        Answer(DialogResult.OK)
        ' The reply is set first because an unknown code shows a Not Exist box.
        Raise(se, "txtitemcode_LostFocus")
        Assert.Equal({"Not Exist"}, Answered)
        se.txtitemcode.Clear()
    End Sub

    <Fact>
    Public Sub LineAndBillDiscountsDeliveryAndTheRoundedTotal()
        ClickControl(Tile(1))
        ClickControl(Tile(4))
        se.txtprice.Text = "333.33"
        se.cmdp5save.PerformClick()
        se.dgvSellItems.Rows(0).Cells(2).Value = "3"
        ' CellEndEdit on column 2 recomputes the line: 3 × 1,000 = 3,000.00.
        Raise(se, "dgvSellItems_CellEndEdit", New DataGridViewCellEventArgs(2, 0))
        Assert.Equal("3,000.00", se.dgvSellItems.Rows(0).Cells(3).Value)

        ' Column 5 of the Runner line opens the line-discount panel. 10 is taken as a percent:
        ' 1,000 less 10 % is 900, and 900 × 3 gives 2,700. The typed quantity stays "3".
        Raise(se, "dgvSellItems_CellClick", New DataGridViewCellEventArgs(5, 0))
        Assert.True(se.Panel2.Visible)
        se.txtp2discount.Text = "10"
        se.cmdp2save.PerformClick()
        Assert.Equal("Runner|900.00|3|2,700.00", Lines()(0))

        se.cmddiscount.PerformClick()
        se.rbp3amt.Checked = True
        se.txtp3discount.Text = "100"
        ' With the amount option, the bill discount is a flat 100.
        se.cmdp3save.PerformClick()
        se.cmddcharge.PerformClick()
        se.txtpaneldcharge.Text = "50.4"
        se.cmdpaneldok.PerformClick()
        ' 2700 + 333.33, tax 12% of 2700, less 100, plus 50.40: 3307.73 rounds to 3308
        Assert.Equal("3,033.33", se.lblsubtotal.Text)
        ' The tax is 12 % of 2,700 only, since the Custom item has none.
        Assert.Equal("324.00", se.lbltax.Text)
        Assert.Equal("100.00", se.lbldiscount.Text)
        Assert.Equal("3,308.00", se.lbltotal.Text)

        se.cmddiscount.PerformClick()
        se.txtp3discount.Text = "10"
        se.cmdp3save.PerformClick()
        ' Reopened without choosing the amount option, 10 is a percent of the sub total: 10 % of
        ' 3,033.33 is 303.33, and 3,033.33 + 324 − 303.33 + 50.40 = 3,104.40, which rounds to
        ' 3,104.
        Assert.Equal("303.33", se.lbldiscount.Text)
        Assert.Equal("3,104.00", se.lbltotal.Text)

        ' Clearing the discount and the delivery charge clears what would be saved.
        se.cmddiscount.PerformClick()
        se.cmdp3save.PerformClick()
        se.cmddcharge.PerformClick()
        se.txtpaneldcharge.Clear()
        se.cmdpaneldok.PerformClick()
        Assert.Equal("0.00", se.lbldiscount.Text)
        Assert.Equal("0.00", se.lbldeliverycharge.Text)
        ' With neither a discount nor a delivery charge, 3,033.33 + 324 = 3,357.33 rounds to
        ' 3,357.
        Assert.Equal("3,357.00", se.lbltotal.Text)

        ' A quantity that is not a number counts as 0, and the totals follow it.
        se.dgvSellItems.Rows(0).Cells(2).Value = "three"
        Raise(se, "dgvSellItems_CellEndEdit", New DataGridViewCellEventArgs(2, 0))
        Assert.Equal("Runner|900.00|0|0.00", Lines()(0))
        ' Runner now adds nothing, tax included, which leaves Custom's 333.33, rounded to 333.
        Assert.Equal("333.00", se.lbltotal.Text)
    End Sub

    <Fact>
    Public Sub TheNoteAndDeleteCellsAndCancel()
        ClickControl(Tile(1))
        ClickControl(Tile(4))
        ' Saving the price panel unchanged keeps Custom at its stored 900.
        se.cmdp5save.PerformClick()
        ' Column 6 of the second line opens the note panel, and the note lands in cell 16 of that
        ' line.
        Raise(se, "dgvSellItems_CellClick", New DataGridViewCellEventArgs(6, 1))
        se.txtinfo.Text = "gift wrap"
        se.cmdp4save.PerformClick()
        Assert.Equal("gift wrap", se.dgvSellItems.Rows(1).Cells(16).Value)
        ' Column 4 of the first line deletes that line, leaving Custom alone.
        Raise(se, "dgvSellItems_CellClick", New DataGridViewCellEventArgs(4, 0))
        Assert.Equal({"Custom|900.00|1.00|900.00"}, Lines())
        se.cmdcancel.PerformClick()
        Assert.Empty(Lines())
        Assert.Equal("0.00", se.lbltotal.Text)
    End Sub

    <Fact>
    Public Sub TheCustomerIsFilledFromAStoredOneAndPlusOpensCustomerMaster()
        se.txtcustmobile.Text = "9876543210"
        ' Leaving the mobile box looks up the stored customer and fills the name.
        Raise(se, "txtcustmobile_LostFocus")
        Assert.Equal("Asha", se.txtcustname.Text)
        Assert.Equal("Address Not Found", se.lbladdress.Text)
        se.cmdaddres.PerformClick()
        Assert.Equal("Asha", MCustomer.txtcustomername.Text)
        MCustomer.cmdedit.PerformClick()
        MCustomer.txtaddress.Text = "mg road"
        ' The address is saved title-cased: "mg road" becomes "Mg Road".
        MCustomer.cmdsave.PerformClick()
        Assert.Equal({"Mg Road"}, PosRows("select custaddressnew from customer"))
        ' Clear empties the customer boxes.
        se.cmdclear.PerformClick()
        Assert.Equal("", se.txtcustmobile.Text)
    End Sub

    <Fact>
    Public Sub CustomerMasterAddsDeletesAndExports()
        ObjMain.mnucustomer.PerformClick()
        Dim cm = MCustomer
        cm.cmdadd.PerformClick()
        cm.txtcustomername.Text = "ravi"
        cm.txtcustomermobile.Text = "9000000001"
        cm.cmdsave.PerformClick()
        ' Add gives the new customer id 2 and title-cases "ravi" as "Ravi".
        Assert.Equal({"Asha|1", "Ravi|2"}, PosRows("select cust_namenew,id from customer order by id"))
        cm.cmdexcel.PerformClick()
        ' A3 is the second data row, which is Ravi.
        Assert.Equal("Ravi", Exported("Customers_").Worksheets("Sheet1").Range("A3").Value)
        cm.dgcustomer.CurrentRowIndex = 1
        Raise(cm, "dgcustomer_Click")
        ' Row 1 is Ravi, so Delete leaves Asha.
        cm.cmddelete.PerformClick()
        Assert.Equal({"Asha"}, PosRows("select cust_namenew from customer"))

        ' After a save clears the form, Edit has no customer to overwrite.
        cm.dgcustomer.CurrentRowIndex = 0
        Raise(cm, "dgcustomer_Click")
        cm.cmdedit.PerformClick()
        cm.cmdsave.PerformClick()
        cm.cmdedit.PerformClick()
        cm.txtcustomername.Text = "ravi"
        ' The single Asha row shows that this save neither renamed her nor added a Ravi.
        cm.cmdsave.PerformClick()
        Assert.Equal({"Asha"}, PosRows("select cust_namenew from customer"))
    End Sub

    <Fact>
    Public Sub AReceiptForAnUnknownCustomerIsRefused()
        ObjMain.mnureceipt.PerformClick()
        CustReceipt.cmdadd.PerformClick()
        CustReceipt.txtcustomername.Text = "nobody"
        CustReceipt.txtamount.Text = "100"
        Answer(DialogResult.OK)
        ' The refusal comes before anything is written, so neither receipt nor cash ledger gets a
        ' row.
        CustReceipt.cmdsave.PerformClick()
        Assert.Equal({"Not Exist"}, Answered)
        Assert.Empty(PosRows("select * from receipt"))
        Assert.Empty(PosRows("select * from cashladger"))
    End Sub

    <Fact>
    Public Sub EditPriceTellsOfAPriceThatIsNotANumber()
        ObjMain.mnueditprice.PerformClick()
        EditProductPrice.cmbcategory.SelectedItem = "Shoes"
        ' The first Shoes row's price cell is given text, which Save refuses with a Save Error
        ' box.
        EditProductPrice.dgvitem.Rows(0).Cells(2).Value = "cheap"
        Answer(DialogResult.OK)
        EditProductPrice.cmdsave.PerformClick()
        Assert.Equal({"Save Error"}, Answered)
    End Sub

    <Fact>
    Public Sub CashSavesTheBillItsLinesAndStockAndWritesTheInvoice()
        se.txtcustname.Text = "Asha"
        ' Leaving the name box fills the customer's mobile, which the sale row then stores.
        Raise(se, "txtcustname_LostFocus")
        ' Nine at 1,000 with 12 % tax: the tax, 1,080.00, is written without its group separator.
        For i = 1 To 9
            ' Nine clicks make one line of 9: 9 × 1,000 = 9,000, tax 1,080 and grand total 10,080.
            ClickControl(Tile(1))
        Next
        Pay(False)
        ' No program here prints a PDF, and the invoice says so.
        Assert.Equal({"Error in CreatePDF"}, Answered)
        Assert.Equal({"0|10080|1|9000|1080|1|9876543210|Asha|Order Confirmed"}, PosRows("select discount_total,grand_total,id,sub_total,tax_total,bill_id,cust_mobile,cust_name,ordertype from sale"))
        Assert.Equal({"1|101|Runner|Shoes|1000|9|9000|1080|1"}, PosRows("select categorytype,prdid,item_name,categoryname,item_price,item_qty,item_ttl_price,item_tax_ttl,sale from saleproduct"))
        ' The shop database holds no stock for 101, so its Sale ledger row runs 0 − 9 = −9.
        Assert.Equal({"101|Sale|1|0|9|-9"}, ShopRows("select ladgerprdid,ladgertype,salepurauto,qtyplus,qtyminus,closingbal from ladger"))
        ' The PDF is still written to the Invoice folder even though printing it fails.
        Dim pdf = Directory.GetFiles(Path.Combine(Folder, "Invoice")).Single()
        Assert.StartsWith("Sale Invoice_1_", Path.GetFileName(pdf))
        Assert.Empty(Lines())
        Assert.Equal("", se.txtcustname.Text)
    End Sub

    <Fact>
    Public Sub AnEmptyBillIsRefused()
        Pay(False)
        se.txtcustname.Text = "Asha"
        ' Once without a customer and once with one, both bills have no lines, so neither is saved
        ' and no invoice is written.
        Pay(False)
        Assert.Equal({"No Data", "No Data"}, Answered)
        Assert.Empty(PosRows("select * from sale"))
        Assert.Empty(Directory.GetFiles(Path.Combine(Folder, "Invoice")))
    End Sub

    <Fact>
    Public Sub CreditBillsRunTheCustomersBalance()
        For Each bill In {1, 2}
            se.txtcustmobile.Text = "9876543210"
            Raise(se, "txtcustmobile_LostFocus")
            ClickControl(Tile(4))
            se.txtprice.Text = CStr(100 * bill)
            se.cmdp5save.PerformClick()
            se.cmdpay.PerformClick()
            se.rbcredit.Checked = True
            ' The label shows 0 before the first bill and −100 before the second.
            Assert.Equal("Ledger Balance : " & If(bill = 1, 0, -100), se.lblbalance.Text)
            Answer(DialogResult.OK)
            se.cmbpanelpayok.PerformClick()
        Next
        ' Each credit bill subtracts its amount from the last closing balance: 0 − 100 = −100,
        ' then −100 − 200 = −300, which custbalance keeps.
        Assert.Equal({"Sell|1|0|100|-100", "Sell|2|-100|200|-300"}, PosRows("select ladgertype,ref,openingbal,amtminus,closingbal from cashladger where custid=1 order by id"))
        Assert.Equal({"1|-300"}, PosRows("select custid,custclosing_bal from custbalance"))
    End Sub

    <Fact>
    Public Sub TheInvoiceIsMadeAtEachPaperSizeWithTheBillsLines()
        For Each size In {2, 3, 4}
            ' PrintPaperSize is read as each invoice is made.
            PrintPaperSize = size
            ClickControl(Tile(1))
            se.txtcustname.Text = "Asha"
            Pay(False)
        Next
        ' The files are ordered by write time so they line up with sizes 2, 3 and 4.
        Dim pdfs = Directory.GetFiles(Path.Combine(Folder, "Invoice")).OrderBy(Function(f) File.GetLastWriteTime(f)).ToList()
        Assert.Equal(3, pdfs.Count)
        For i = 0 To 2
            Dim reader As New iTextSharp.text.pdf.PdfReader(pdfs(i))
            ' The page width in points is the paper size × 72: 144, 216 and 288.
            Assert.Equal((i + 2) * 72.0F, reader.GetPageSize(1).Width)
            Dim text = iTextSharp.text.pdf.parser.PdfTextExtractor.GetTextFromPage(reader, 1)
            Assert.Contains("Shoe Shop", text)
            Assert.Contains("Runner", text)
            ' One Runner at 1,000 plus 12 % tax gives 1,120.
            Assert.Contains("1,120.00", text)
        Next
    End Sub
End Class
