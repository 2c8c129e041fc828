Imports System.IO

''' <summary>The shop database's jobs, each opened from its menu item as a user opens it.</summary>
Public Class ShopTests
    Inherits Fixture

    Public Sub New()
        ' Each test starts at the main window and opens the forms from its menus.
        ObjMain.Show()
    End Sub

    ''' <summary>A product, its opening stock and the ledger row of that opening.</summary>
    Private Sub Stock(ByVal code As String, ByVal name As String, ByVal qty As Double)
        ' One product at base 1,000 with 12 % GST: 120, for a total of 1,120.
        Shop("insert into product (prdid, itemname, brand, productname, hsncode, category, subcategory, size, colour, details, baseamount, gst, gstamount, totalbsp) values (?,?,'Bata','Oxford','6403','Formal','Men','9','Black','',1000,12,120,1120)", code, name)
        ' The closing balance and the opening quantity both start at qty.
        Shop("insert into openstock (prdid, itemname, closingbalance, openstockqty) values (?,?,?,?)", code, name, qty, qty)
        ' The Opening ledger row runs 0 + qty = qty.
        Shop("insert into ladger (ladgerdate, ladgerprdid, ladgerprdname, ladgertype, salepurauto, openingbal, qtyplus, qtyminus, closingbal) values (?,?,?,'Opening','1',0,?,0,?)", Today, code, name, qty, qty)
    End Sub

    ''' <summary>A shop sale of one line; custname holds the payment mode.</summary>
    Private Sub Sale(ByVal id As Integer, ByVal day As Date, ByVal mode As String, ByVal code As String, ByVal qty As Double, ByVal total As Double)
        ' The total is split 90 % base and 10 % tax, so a total of 100 stores 90 and 10; the bill
        ' id also serves as the invoice id.
        Shop("insert into sale values (?,?,?,?,'9876543210',?,?,0,?,?)", id, id, day, mode, total * 0.9, qty, total * 0.1, total)
        ' The single line repeats the bill's amounts at a GST rate of 12.
        Shop("insert into saleproduct values (?,?,?,'6403','Oxford Shoe',?,?,0,12,?,?)", id, id, code, qty, total * 0.9, total * 0.1, total)
    End Sub

    <Fact>
    Public Sub OnANewShopTheListsOpenAndTabbingThroughThemAndTheirGridsEndsNothing()
        ' The four forms open on empty tables.
        ObjMain.mnuproduct.PerformClick()
        ObjMain.mnuopeningstock.PerformClick()
        ObjMain.mnusellreport.PerformClick()
        ObjMain.mnupurchasedisplay.PerformClick()
        Assert.Equal("0", MSellDisplay.lblqtytotal.Text)
        Assert.Equal("0", MPurDisplay.lblqtytotal.Text)
        For Each grid As DataGrid In {MProduct.dgproduct, OpenStock.dgopenstock, MSellDisplay.dgsell, MSellDisplay.dgsellproduct, MPurDisplay.dgpurchase, MPurDisplay.dgpurchaseproduct}
            Dim form = grid.FindForm()
            form.Activate()
            grid.Focus()
            For i = 1 To 25
                Dim c = If(form.ActiveControl, form)
                ' &H100 is the key-down message. With Tab as its key, it is passed 25 times
                ' through PreProcessMessage to the active control, or to the form, and the test
                ' passes if nothing throws.
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.Tab), IntPtr.Zero))
            Next
        Next
    End Sub

    <Fact>
    Public Sub ItemMasterAddsLoadsSearchesDeletesAndExports()
        ObjMain.mnuproduct.PerformClick()
        Dim pm = MProduct
        pm.cmdadd.PerformClick()
        ' On an empty table, Add proposes serial number 1.
        Assert.Equal("1", pm.txtsrno.Text)
        pm.txtitemcode.Text = "p100"
        pm.txtprodname.Text = "oxford"
        pm.txtitemname.Text = "oxford shoe"
        pm.cmbbrand.Text = "bata"
        pm.txtbaseamt.Text = "1000"
        pm.txtgst.Text = "12"
        pm.txtgstamt.Text = "120"
        pm.txtbillamount.Text = "1120"
        pm.cmdsave.PerformClick()
        ' Save upper-cases the code and title-cases the names and the brand: "p100" becomes P100
        ' and "bata" becomes Bata.
        Assert.Equal({"1|P100|Oxford|Oxford Shoe|Bata|1120"}, ShopRows("select id,prdid,productname,itemname,brand,totalbsp from product"))

        ' A second product goes straight into the tables, with stock.
        Stock("P200", "Derby Shoe", 1)
        pm.cmdsearch.PerformClick()
        pm.txtitemcode.Text = "P200"
        ' Typing a code filters the list to one record, and Cancel brings both back.
        Assert.Equal("1 Records", pm.lblcount.Text)
        pm.cmdcancel.PerformClick()
        Assert.Equal("2 Records", pm.lblcount.Text)

        pm.dgproduct.CurrentRowIndex = 0
        ' Clicking row 0 loads Oxford Shoe into the boxes, so Delete removes P100.
        Raise(pm, "dgproduct_Click")
        Assert.Equal("Oxford Shoe", pm.txtitemname.Text)
        pm.cmddelete.PerformClick()
        Assert.Equal({"P200"}, ShopRows("select prdid from product"))

        ' An item saved without amounts exports them as 0.
        Shop("insert into product (id, prdid, itemname) values (3, 'P300', 'Laces')")
        ' P300 was inserted directly, without amounts.
        pm.cmdexcel.PerformClick()
        Dim sheet = Exported("Products_").Worksheets("Sheet1")
        Assert.Equal("P200", sheet.Range("B2").Value)
        ' Column O is the total: 1,120 for P200 and 0 for P300's empty value.
        Assert.Equal(1120.0, sheet.Range("O2").Value)
        Assert.Equal(0.0, sheet.Range("O3").Value)

        ' The sample button only has to run without error.
        pm.cmdsample.PerformClick()

        ' A workbook with one item row, id 5, in lower-case text.
        Dim file = Me.Sheet("items", New Object() {5, "p500", "derby", "6403", "derby shoe", "bata", "formal", "men", "8", "brown", "", 900, 12, 108, 1008})
        ' The first reply also sets the open dialog's file name to that workbook, and the second
        ' answers the Import box.
        Answer(DialogResult.OK, Sub() pm.OpenFileDialog1.FileName = file)
        Answer(DialogResult.OK)
        Raise(pm, "cmdimport_Click")
        Assert.Equal("Import", Answered.Last())
        ' The import treats text as Save does: the code is upper-cased and the names and brand
        ' title-cased.
        Assert.Equal({"P500|Derby|Derby Shoe|Bata|1008"}, ShopRows("select prdid,productname,itemname,brand,totalbsp from product where id=5"))
    End Sub

    <Fact>
    Public Sub ItemMasterKeepsANewItemWithoutItemCode()
        ObjMain.mnuproduct.PerformClick()
        MProduct.cmdadd.PerformClick()
        MProduct.txtitemname.Text = "Oxford Shoe"
        Answer(DialogResult.OK)
        MProduct.cmdsave.PerformClick()
        Assert.Equal({"No Item Code"}, Answered)
        ' The refused form keeps what was typed, and nothing is written.
        Assert.Equal("Oxford Shoe", MProduct.txtitemname.Text)
        Assert.Equal({"0"}, ShopRows("select count(*) from product"))
    End Sub

    <Fact>
    Public Sub ItemMasterRefusesAnItemCodeThatExists()
        Stock("P100", "Oxford Shoe", 1)
        ObjMain.mnuproduct.PerformClick()
        MProduct.cmdadd.PerformClick()
        MProduct.txtitemcode.Text = "P100"
        Answer(DialogResult.OK)
        MProduct.cmdsave.PerformClick()
        ' P100 exists already, so the new one is refused and the table still holds one row.
        Assert.Equal({"Exist"}, Answered)
        Assert.Equal({"1"}, ShopRows("select count(*) from product"))
    End Sub

    <Fact>
    Public Sub PurchaseEntrySavesThePurchaseItsItemsAndTheirStock()
        Dim file = Sheet("purchase",
            New Object() {"Bata", "P100", "Formal", "Men", "Oxford", "9", "6403", "Black", "Leather", "Oxford Shoe", 5, 1000, 1200, 900, 100, 1000},
            New Object() {"Bata", "P200", "Formal", "Men", "Derby", "8", "6403", "Brown", "Leather", "Derby Shoe", 3, 0, 600, 450, 50, 500})
        ObjMain.mnupurchaseentry.PerformClick()
        MPurEntry.cmdadd.PerformClick()
        Assert.Equal("1", MPurEntry.txtinvno.Text)
        MPurEntry.txtvendname.Text = "Bata Ltd"
        MPurEntry.txtinvdate.Text = "01/12/2026"
        MPurEntry.txtbrowse.Text = file
        Answer(DialogResult.OK)
        MPurEntry.cmdpay.PerformClick()
        Assert.Equal({"Save"}, Answered)
        ' The purchase row sums its item rows: quantity 5 + 3 = 8, item price 1,000 + 0, then
        ' 1,200 + 600 = 1,800, 900 + 450, 100 + 50 and 1,000 + 500.
        Assert.Equal({"1|1|01/12/2026|Bata Ltd|8|1000|1800|1350|150|1500"}, ShopRows("select * from purchase"))
        Assert.Equal({"P100|Oxford Shoe|Bata|1200|18", "P200|Derby Shoe|Bata|600|12"}, ShopRows("select prdid,itemname,brand,totalbsp,gst from product order by id"))
        Assert.Equal({"1|P100|5|1000", "1|P200|3|0"}, ShopRows("select purchase,prdid,qty,itemprice from purchaseproduct order by id"))
        ' Each item gets a Purchase ledger row rising from 0 by its quantity, and its stock closes
        ' at that quantity.
        Assert.Equal({"P100|Purchase|1|0|5|5", "P200|Purchase|1|0|3|3"}, ShopRows("select ladgerprdid,ladgertype,salepurauto,openingbal,qtyplus,closingbal from ladger order by id"))
        Assert.Equal({"P100|5", "P200|3"}, ShopRows("select prdid,closingbalance from openstock order by id"))
    End Sub

    <Fact>
    Public Sub PurchaseEntryRollsBackOnABadRow()
        ' The second row's quantity is the text "three".
        Dim file = Sheet("purchase",
            New Object() {"Bata", "P100", "Formal", "Men", "Oxford", "9", "6403", "Black", "Leather", "Oxford Shoe", 5, 1000, 1200, 900, 100, 1000},
            New Object() {"Bata", "P200", "Formal", "Men", "Derby", "8", "6403", "Brown", "Leather", "Derby Shoe", "three", 500, 600, 450, 50, 500})
        ObjMain.mnupurchaseentry.PerformClick()
        MPurEntry.cmdadd.PerformClick()
        MPurEntry.txtbrowse.Text = file
        Answer(DialogResult.OK)
        MPurEntry.cmdpay.PerformClick()
        For Each table In {"purchase", "product", "purchaseproduct", "ladger", "openstock"}
            ' The good first row is undone too, so all five tables stay empty.
            Assert.Equal({"0"}, ShopRows("select count(*) from " & table))
        Next
    End Sub

    <Fact>
    Public Sub OpeningEntrySavesRefusesATwinExportsAndImports()
        ' The opening row takes its name, Oxford Shoe, from this product.
        Shop("insert into product (prdid, itemname) values ('P100','Oxford Shoe')")
        ObjMain.mnuopeningstock.PerformClick()
        OpenStock.cmdadd.PerformClick()
        OpenStock.txtitemcode.Text = "P100"
        OpenStock.txtqty.Text = "7"
        OpenStock.cmdsave.PerformClick()
        Assert.Equal({"P100|Oxford Shoe|7|7"}, ShopRows("select prdid,itemname,closingbalance,openstockqty from openstock"))
        ' The ledger opens at 0 and rises by 7.
        Assert.Equal({"P100|Opening|0|7|7"}, ShopRows("select ladgerprdid,ladgertype,openingbal,qtyplus,closingbal from ladger"))

        OpenStock.cmdadd.PerformClick()
        OpenStock.txtitemcode.Text = "P100"
        OpenStock.txtqty.Text = "2"
        Answer(DialogResult.OK)
        OpenStock.cmdsave.PerformClick()
        ' A second opening for P100 is refused with an Exist box.
        Assert.Equal({"Exist"}, Answered)
        Assert.Equal({"1"}, ShopRows("select count(*) from openstock"))

        OpenStock.cmdexcel.PerformClick()
        Assert.Equal("P100", Exported("OpeningStock").Worksheets("Sheet1").Range("A2").Value)

        ' The twin P100 is refused as Save refuses it; a quantity of 0 is imported as 0.
        Dim file = Sheet("opening", New Object() {1, "P200", "", "", "", "", "Derby Shoe", 4}, New Object() {2, "P100", "", "", "", "", "Oxford Shoe", 9}, New Object() {3, "P300", "", "", "", "", "Laces", 0})
        ' The three replies serve, in order, the open dialog, the Exist box for the twin and the
        ' Import box; the earlier Exist stays first in Answered.
        Answer(DialogResult.OK, Sub() OpenStock.OpenFileDialog1.FileName = file)
        Answer(DialogResult.OK)
        Answer(DialogResult.OK)
        OpenStock.cmdimport.PerformClick()
        Assert.Equal({"Exist", "Open", "Exist", "Import"}, Answered)
        ' P100 keeps its 7, not 9.
        Assert.Equal({"P100|7", "P200|4", "P300|0"}, ShopRows("select prdid,closingbalance from openstock order by id"))
        ' P200 gets its Opening ledger row of 4.
        Assert.Equal({"P200|Opening|4|4"}, ShopRows("select ladgerprdid,ladgertype,qtyplus,closingbal from ladger where ladgerprdid='P200'"))
    End Sub

    <Fact>
    Public Sub OpeningEntryTellsOfARowItCannotImport()
        Dim file = Sheet("opening", New Object() {1, "P400", "", "", "", "", "Boot", "many"})
        ObjMain.mnuopeningstock.PerformClick()
        Answer(DialogResult.OK, Sub() OpenStock.OpenFileDialog1.FileName = file)
        Answer(DialogResult.OK)
        OpenStock.cmdimport.PerformClick()
        ' The quantity "many" ends the import with an error box after the open dialog.
        Assert.Equal({"Open", "Error in Import Click"}, Answered)
    End Sub

    <Fact>
    Public Sub CurrentStockShowsItemsInStockAndExports()
        Stock("P100", "Oxford Shoe", 5)
        Stock("P200", "Derby Shoe", 0)
        ObjMain.mnustockadjust.PerformClick()
        ' P200 has no stock, so only P100 is listed.
        Assert.Equal(1, CurStock.dgvstockmanage.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal("P100", CurStock.dgvstockmanage.Rows(0).Cells(0).Value)
        CurStock.cmdexcel.PerformClick()
        Dim sheet = Exported("CurrentStock").Worksheets("Sheet1")
        Assert.Equal("P100", sheet.Range("A2").Value)
        Assert.Equal("Bata", sheet.Range("E2").Value)
        ' A3 stays empty because the export holds only the listed row.
        Assert.Null(sheet.Range("A3").Value)
    End Sub

    <Fact>
    Public Sub DeleteItemsRemovesTheListedItemsWithTheirStock()
        Stock("P100", "Oxford Shoe", 5)
        Stock("P200", "Derby Shoe", 2)
        ObjMain.mnudeleteitems.PerformClick()
        ' The workbook lists P100 by serial and code.
        MDeleteItems.txtbrowse.Text = Sheet("delete", New Object() {1, "P100"})
        Answer(DialogResult.OK)
        MDeleteItems.cmddelete.PerformClick()
        Assert.Equal({"Delete Items"}, Answered)
        For Each table In {"product", "openstock", "ladger"}
            ' Each table drops from two rows to one.
            Assert.Equal({"1"}, ShopRows("select count(*) from " & table))
        Next
        Assert.Equal({"P200"}, ShopRows("select prdid from product"))
    End Sub

    <Fact>
    Public Sub StockLadgerShowsEveryItemAndItsLedgerAndExports()
        Stock("P100", "Oxford Shoe", 5)
        Stock("P200", "Derby Shoe", 0)
        ObjMain.mnustockladger.PerformClick()
        Dim sa = StockLadger
        ' Both items are counted, even P200 at zero.
        Assert.Equal("2 Records", sa.lblcount.Text)
        ' Column 3 of row 0 opens Panel3 with P100's ledger.
        Raise(sa, "dgvstockmanage_CellClick", New DataGridViewCellEventArgs(3, 0))
        Assert.True(sa.Panel3.Visible)
        Assert.Equal("Opening", sa.dgvladger.Rows(0).Cells(1).Value)
        ' Cell 6 is the closing balance, shown as 5.0.
        Assert.Equal("5.0", sa.dgvladger.Rows(0).Cells(6).Value)
        sa.cmdp3export.PerformClick()
        Assert.Equal("Opening", Exported("Ledger").Worksheets("Sheet1").Range("B2").Value)
        sa.cmdexcel.PerformClick()
        Assert.Equal("P100", Exported("StockLadger").Worksheets("Sheet1").Range("A2").Value)
    End Sub

    <Fact>
    Public Sub SellReportShowsSearchesDeletesWithStockBackAndExports()
        Stock("P100", "Oxford Shoe", 5)
        Sale(1, Today, "Cash", "P100", 2, 100)
        Sale(2, Today, "Card", "P100", 1, 50)
        ObjMain.mnusellreport.PerformClick()
        Dim sd = MSellDisplay
        ' Both bills are listed.
        Assert.Equal("2 Records", sd.lblcount.Text)
        sd.dgsell.CurrentRowIndex = 1
        ' Row 1 is bill 2, which has one line.
        Raise(sd, "dgsell_Click")
        Assert.Equal("1 Records", sd.lblcount1.Text)
        sd.txtinvno.Text = "2"
        sd.cmdsearch.PerformClick()
        Assert.Equal("1 Records", sd.lblcount.Text)
        sd.cmdexcel.PerformClick()
        Dim book = Exported("Sell_")
        ' Sheet1 holds the found bill, id 2, as a number, and Sheet2 holds its lines.
        Assert.Equal(2.0, book.Worksheets("Sheet1").Range("A2").Value)
        Assert.Equal("P100", book.Worksheets("Sheet2").Range("B2").Value)
        ' Clear brings both bills back, so row 0 is bill 1.
        sd.cmdclear.PerformClick()

        sd.dgsell.CurrentRowIndex = 0
        Raise(sd, "dgsell_Click")
        ' Yes confirms the delete, and OK answers the box that follows.
        Answer(DialogResult.Yes)
        Answer(DialogResult.OK)
        sd.cmddelete.PerformClick()
        Assert.Equal({"Delete Record", "Delete Record"}, Answered)
        Assert.Equal({"2"}, ShopRows("select invoiceid from sale"))
        Assert.Equal({"2"}, ShopRows("select sale from saleproduct"))
        ' The 2 pairs of bill 1 go back to stock: 5 + 2 = 7.
        Assert.Equal({"Sale--Delete|1|5|2|7"}, ShopRows("select ladgertype,salepurauto,openingbal,qtyplus,closingbal from ladger where ladgertype<>'Opening'"))
        Assert.Equal({"7"}, ShopRows("select closingbalance from openstock"))
    End Sub

    <Fact>
    Public Sub PurchaseReportShowsPurchasesTheirItemsAndExports()
        ' A purchase and its one item, inserted directly.
        Shop("insert into purchase values (1,'B-1','01/12/2026','Bata Ltd',5,1000,1200,900,100,1000)")
        Shop("insert into purchaseproduct values (1,1,'P100','Oxford Shoe',5,1000,1200,900,100,1000,'Formal','Bata')")
        ObjMain.mnupurchasedisplay.PerformClick()
        Dim pd = MPurDisplay
        pd.dgpurchase.CurrentRowIndex = 0
        Raise(pd, "dgpurchase_Click")
        Assert.Equal(1, CType(pd.dgpurchaseproduct.DataSource, DataTable).Rows.Count)
        pd.cmdexcel.PerformClick()
        Dim book = Exported("Purchase_")
        Assert.Equal("Bata Ltd", book.Worksheets("Sheet1").Range("D2").Value)
        ' Sheet2's first data row holds purchase id 1, code P100 and, in column K, the brand Bata.
        Assert.Equal({1.0, "P100", "Bata"}, {book.Worksheets("Sheet2").Range("A2").Value, book.Worksheets("Sheet2").Range("B2").Value, book.Worksheets("Sheet2").Range("K2").Value})
    End Sub

    <Fact>
    Public Sub SalesTotalsByDateGiveEachDaysTotalsWithCashAndCard()
        ' Today brings 100 and 50: base 90 + 45, tax 10 + 5, quantity 2 + 1. Two days back brings
        ' 30.
        Sale(1, Today, "Cash", "P100", 2, 100)
        Sale(2, Today, "Card", "P100", 1, 50)
        Sale(3, Today.AddDays(-2), "Cash", "P100", 1, 30)
        ObjMain.mnusalesbydate.PerformClick()
        Dim sb = RSalesByDate
        sb.txtdatefrom.Text = CStr(Today.AddDays(-2))
        sb.txtdateto.Text = CStr(Today)
        sb.cmdsearch.PerformClick()
        Dim row = Function(i As Integer) String.Join("|", sb.dgvsales.Rows(i).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))
        ' The columns are date, base, quantity, discount, tax, total, cash and card; a mode with
        ' no sale shows "-".
        Assert.Equal(CStr(Today.AddDays(-2)) & "|27.0|1|0.0|3.0|30.0|30.0|-", row(0))
        ' Yesterday has no bill but still gets a row of "-".
        Assert.Equal(CStr(Today.AddDays(-1)) & "|-|-|-|-|-|-|-", row(1))
        ' Today: 90 + 45 = 135, 3 pairs, tax 15, total 150, cash 100 and card 50.
        Assert.Equal(CStr(Today) & "|135.0|3|0.0|15.0|150.0|100.0|50.0", row(2))
        sb.cmdexcel.PerformClick()
        ' F4 holds today's total, below the header and two earlier dates; Val reads it whatever
        ' type the cell holds.
        Assert.Equal(150.0, Val(Exported("SalesTotalByDate").Worksheets("Sheet1").Range("F4").Value))
        sb.txtdateto.Text = ""
        Answer(DialogResult.OK)
        sb.cmdsearch.PerformClick()
        ' An empty end date gives a Search Error box.
        Assert.Equal({"Search Error"}, Answered)
    End Sub

    <Fact>
    Public Sub BackupCopiesTheShopDatabaseAndRestoreCopiesItBack()
        Stock("P100", "Oxford Shoe", 5)
        ObjMain.mnudatabasesetting.PerformClick()
        Answer(DialogResult.OK)
        DatabaseSetting.cmdbackup.PerformClick()
        ' Backup leaves one file in BackupFolder.
        Dim backup = Directory.GetFiles(Path.Combine(Folder, "BackupFolder")).Single()
        Shop("delete from product")
        DatabaseSetting.txtbrowse.Text = backup
        Answer(DialogResult.OK)
        DatabaseSetting.cmdrestore.PerformClick()
        ' Restoring from that file brings P100 back after the delete.
        Assert.Equal({"P100"}, ShopRows("select prdid from product"))
        ' A backup that cannot be written is told.
        Directory.Delete(Path.Combine(Folder, "BackupFolder"), True)
        Answer(DialogResult.OK)
        ' With the folder gone, the backup fails and says so.
        DatabaseSetting.cmdbackup.PerformClick()
        Assert.Equal("BackUp Error", Answered.Last())
    End Sub

    <Fact>
    Public Sub DeleteDataEmptiesTheTablesOfEachButtonAfterAsking()
        Stock("P100", "Oxford Shoe", 5)
        Sale(1, Today, "Cash", "P100", 2, 100)
        Shop("insert into purchase (id) values (1)")
        Shop("insert into ladger (ladgertype) values ('Purchase')")
        ObjMain.mnudeletedata.PerformClick()
        Answer(DialogResult.No)
        ' A No answer leaves the sale in place.
        DeleteRecords.cmddelsale.PerformClick()
        Assert.Equal({"1"}, ShopRows("select count(*) from sale"))
        For Each button In {DeleteRecords.cmddelsale, DeleteRecords.cmddelpur, DeleteRecords.cmddelopen, DeleteRecords.cmddelitem}
            Answer(DialogResult.Yes)
            Answer(DialogResult.OK)
            ' Each button asks first (Yes) and then reports (OK).
            button.PerformClick()
        Next
        For Each table In {"sale", "saleproduct", "purchase", "openstock", "ladger", "product"}
            ' Together the four buttons empty all six tables.
            Assert.Equal({"0"}, ShopRows("select count(*) from " & table))
        Next
    End Sub

    <Fact>
    Public Sub SelectStyleStoresTheStyleAndRecoloursTheOpenSellEntry()
        ObjMain.mnusellentry.PerformClick()
        ' Style 2 is stored and recolours the open Sell Entry's grid at once.
        ObjMain.mnustylel2.PerformClick()
        Assert.Equal({"2"}, ShopRows("select lstyleid from settings"))
        Assert.Equal(Drawing.Color.AliceBlue, MSellEntry.dgvSellItems.DefaultCellStyle.BackColor)
        Assert.True(ObjMain.mnustylel2.Checked)
        ObjMain.mnustylel1.PerformClick()
        Assert.Equal({"1"}, ShopRows("select lstyleid from settings"))
        ' Style 1 gives LightCyan.
        Assert.Equal(Drawing.Color.LightCyan, MSellEntry.dgvSellItems.DefaultCellStyle.BackColor)
    End Sub

    <Fact>
    Public Sub LedgerBalancesFollowOpeningPurchaseAndSaleDelete()
        ObjMain.mnuopeningstock.PerformClick()
        OpenStock.cmdadd.PerformClick()
        OpenStock.txtitemcode.Text = "P100"
        OpenStock.txtqty.Text = "4"
        ' An opening of 4 for P100, with no product row.
        OpenStock.cmdsave.PerformClick()
        Dim file = Sheet("purchase",
            New Object() {"Bata", "P100", "Formal", "Men", "Oxford", "9", "6403", "Black", "Leather", "Oxford Shoe", 6, 1000, 1200, 900, 100, 1000})
        ObjMain.mnupurchaseentry.PerformClick()
        MPurEntry.cmdadd.PerformClick()
        MPurEntry.txtbrowse.Text = file
        Answer(DialogResult.OK)
        ' A purchase of 6 lifts P100 from 4 to 10.
        MPurEntry.cmdpay.PerformClick()
        Sale(1, Today, "Cash", "P100", 3, 100)
        ' P300 has no stock at all.
        Sale(2, Today, "Cash", "P300", 2, 100)
        ObjMain.mnusellreport.PerformClick()
        ' Both deletes take row 0, because after the first delete the other bill moves up.
        For Each row In {0, 0}
            MSellDisplay.dgsell.CurrentRowIndex = row
            Raise(MSellDisplay, "dgsell_Click")
            Answer(DialogResult.Yes)
            Answer(DialogResult.OK)
            MSellDisplay.cmddelete.PerformClick()
        Next
        ' Deleting each bill returns its quantity as qtyplus: P100 goes from 10 + 3 to 13, and
        ' P300 from 0 + 2 to 2.
        Assert.Equal({"P100|Opening|0|4|0|4", "P100|Purchase|4|6|0|10", "P100|Sale--Delete|10|3|0|13", "P300|Sale--Delete|0|2|0|2"},
                     ShopRows("select ladgerprdid,ladgertype,openingbal,qtyplus,qtyminus,closingbal from ladger order by id"))
        ' P300 gets a stock row closing at 2 with an opening quantity of 0, while P100's opening
        ' quantity stays 4.
        Assert.Equal({"P100|13|4", "P300|2|0"}, ShopRows("select prdid,closingbalance,openstockqty from openstock order by id"))
    End Sub
End Class
