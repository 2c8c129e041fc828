''' <summary>Edit a sale, opened from the Sell Report's Edit button, on one invoice of two lines.</summary>
Public Class EditSaleTests
    Inherits Fixture

    ''' <summary>
    ''' Seeds invoice 7 whose header adds up its two lines: base 2000+500 = 2500, quantity 2+1 = 3,
    ''' discount 100, tax 240+60 = 300 and total 2140+560 = 2700. It then opens the invoice through
    ''' the Sell Report's Edit button.
    ''' </summary>
    Public Sub New()
        Shop("insert into sale values (1,7,?,'Cash','9000000001',2500,3,100,300,2700)", Today)
        Shop("insert into saleproduct values (1,7,'P1','6403','Oxford',2,2000,100,12,240,2140)")
        Shop("insert into saleproduct values (2,7,'P2','6403','Sneaker',1,500,0,12,60,560)")
        ObjMain.Show()
        ObjMain.mnusellreport.PerformClick()
        MSellDisplay.dgsell.CurrentRowIndex = 0
        Raise(MSellDisplay, "dgsell_Click")
        MSellDisplay.cmdedit.PerformClick()
    End Sub

    <Fact>
    Public Sub AChangedQuantityScalesTheLineTotalsTheInvoiceAndMovesStock()
        Assert.True(MSellDisplay.IsDisposed)
        Dim ed = MSellEdit
        Assert.Equal("7", ed.txtinvid.Text)
        Assert.Equal("Cash", ed.txtmode.Text)
        Assert.Equal(2, ed.dgvitems.Rows.Count)
        ed.dgvitems.Rows(0).Cells(2).Value = "3"
        ed.txtmode.Text = "Card"
        Answer(DialogResult.OK)
        ed.cmdsave.PerformClick()
        Assert.Equal({"Edit Sale"}, Answered)
        ' P1 goes from 2 to 3 pairs, so base and discount scale by 3/2 (2000 to 3000, 100 to 150),
        ' tax is 12% of the base (360) and the total is 3000-150+360 = 3210; P2 is unchanged.
        Assert.Equal({"P1|3|3000|150|12|360|3210", "P2|1|500|0|12|60|560"}, ShopRows("select prdid,itemqty,itembaseamt,itemdiscount,itemtax,itemtaxamt,itemtotamt from saleproduct order by id"))
        ' The header sums become 3000+500 = 3500, quantity 4, tax 360+60 = 420 and total 3210+560
        ' = 3770.
        Assert.Equal({"Card|9000000001|3500|4|150|420|3770"}, ShopRows("select custname,custmobile,sub_total,qty_total,discount_total,tax_total,grand_total from sale"))
        ' The one extra pair sold is logged once for P1 against invoice 7, which leaves its stock
        ' at -1.
        Assert.Equal({"P1|Sale--Edit|7|0|1|-1"}, ShopRows("select ladgerprdid,ladgertype,salepurauto,qtyplus,qtyminus,closingbal from ladger"))
        ed.cmdclose.PerformClick()
        ObjMain.mnusellreport.PerformClick()
        Assert.Equal("Card", MSellDisplay.dgsell.Item(0, 2))
    End Sub

    <Fact>
    Public Sub AnUnchangedSaveMovesNoStock()
        Answer(DialogResult.OK)
        MSellEdit.cmdsave.PerformClick()
        Assert.Empty(ShopRows("select * from ladger"))
        Assert.Equal({"2500|3|2700"}, ShopRows("select sub_total,qty_total,grand_total from sale"))
    End Sub

    <Fact>
    Public Sub AnInvoiceThatDoesNotExistOpensEmptyAndSavesNothing()
        MSellEdit.Close()
        GSellId = 99
        MSellEdit = New Sell_Entry_Edit With {.MdiParent = ObjMain}
        MSellEdit.Show()
        Assert.Equal("", MSellEdit.txtinvid.Text)
        Assert.Equal(0, MSellEdit.dgvitems.Rows.Count)
        MSellEdit.cmdsave.PerformClick()
        Assert.Empty(Answered)
        ' Saving the missing invoice asks nothing and leaves invoice 7's total as seeded.
        Assert.Equal({"2700"}, ShopRows("select grand_total from sale"))
    End Sub
End Class
