''' <summary>The report forms, on sales of two days, two categories, two items and two brands.</summary>
Public Class ReportTests
    Inherits Fixture

    ''' <summary>
    ''' Read once per test, so the seeded bills, the date boxes and the expected strings all name
    ''' the same day.
    ''' </summary>
    Private ReadOnly Yesterday As Date = Today.AddDays(-1)

    Public Sub New()
        ' POS bills: yesterday one of Runner shoes; today one of Runner and Polish.
        Pos("insert into sale values (0,1120,?,1000,120,0,1,1,'9000000001','','','','No','Asha','Billed')", Yesterday.ToString("yyyy-MM-dd"))
        Pos("insert into sale values (10,1290,?,1100,130,50,2,2,'9000000002','','','','No','Ravi','Billed')", Today.ToString("yyyy-MM-dd"))
        Pos("insert into saleproduct values (1,'Runner Shoe','Pair',101,'Shoes','Runner',1000,1,0,120,1000,1000,1,1,'')")
        Pos("insert into saleproduct values (1,'Runner Shoe','Pair',101,'Shoes','Runner',1000,1,0,120,1000,1000,2,2,'')")
        Pos("insert into saleproduct values (2,'Shoe Polish','Kg',102,'Care','Polish',100,1,0,10,100,100,2,3,'')")
        ' Shop sales: yesterday two Bata pairs; today one Bata and one Nike pair.
        Shop("insert into product (prdid, brand) values ('P1','Bata'),('P2','Nike')")
        ' Shop sale dates are passed as Date values, while the POS bills above take yyyy-MM-dd
        ' text.
        Shop("insert into sale values (1,1,?,'Cash','',2000,2,0,240,2240)", Yesterday)
        Shop("insert into sale values (2,2,?,'Card','',1500,2,100,168,1568)", Today)
        ' Shop lines carry no brand, so the brand report can only get Bata or Nike from product
        ' through P1 and P2.
        Shop("insert into saleproduct values (1,1,'P1','6403','Oxford',2,2000,0,12,240,2240)")
        Shop("insert into saleproduct values (2,2,'P1','6403','Oxford',1,1000,100,12,108,1008)")
        Shop("insert into saleproduct values (3,2,'P2','6403','Sneaker',1,500,0,12,60,560)")
        ObjMain.Show()
    End Sub

    Private Shared Function Rows(ByVal grid As DataGridView) As List(Of String)
        ' One string per grid row, with its cell values joined by "|"; an empty grid gives an
        ' empty list.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToList()
    End Function

    <Fact>
    Public Sub SalesSummaryShowsTheBillsNewestFirstWithTheirLinesAndExports()
        ObjMain.mnusellentry.PerformClick()
        ' The summary is reached from Sell Entry's last-bill button, not from a menu.
        MSellEntry.cmdlastbill.PerformClick()
        Dim ss = RSalesSummary
        ' Today's bill 2 comes first; after the status come the sub total, the tax, the two extra
        ' amounts and the grand total, as stored.
        Assert.Equal({"2|" & Today.ToString("yyyy-MM-dd") & "|Ravi|9000000002|Billed|1,100.00|130.00|10.00|50.00|1,290.00",
                      "1|" & Yesterday.ToString("yyyy-MM-dd") & "|Asha|9000000001|Billed|1,000.00|120.00|0.00|0.00|1,120.00"}, Rows(ss.dgvsales))
        Assert.Equal("2 Records", ss.lblcount.Text)
        ' Before any click, the item grid holds the two lines of bill 2, the bill in the first
        ' row.
        Assert.Equal({"101|Runner|1.00|1,000.00|120.00|1,000.00", "102|Polish|1.00|100.00|10.00|100.00"}, Rows(ss.dgvitems))
        ' Column 0 of row 1 is yesterday's bill, so the item grid switches to the single Runner
        ' line of bill 1.
        Raise(ss, "dgvsales_CellClick", New DataGridViewCellEventArgs(0, 1))
        Assert.Equal({"101|Runner|1.00|1,000.00|120.00|1,000.00"}, Rows(ss.dgvitems))
        ss.cmdexcel.PerformClick()
        Dim sheet = Exported("SalesSummary").Worksheets("Sheet1")
        Assert.Equal("Bill ID", sheet.Range("A1").Value)
        ' J2 is the tenth column of the first data row: bill 2's grand total, exported as the
        ' formatted text the grid shows.
        Assert.Equal("1,290.00", sheet.Range("J2").Value)
    End Sub

    <Fact>
    Public Sub TodaySalesByProductGroupsTodaysItemsAndOpensAgainAfterClosing()
        ObjMain.mnutodayprodsale.PerformClick()
        ' The form is closed and opened again, so the test sees it come back after Close.
        RTodaySalesProduct.cmdclose.PerformClick()
        ObjMain.mnutodayprodsale.PerformClick()
        Dim tp = RTodaySalesProduct
        ' Only today's lines, in name order; each row ends with amount plus tax: 100 + 10 = 110
        ' and 1,000 + 120 = 1,120.
        Assert.Equal({"Polish|1.00|100.00|10.00|110.00", "Runner|1.00|1,000.00|120.00|1,120.00"}, Rows(tp.dgvsales))
        Assert.Equal("1,100.00", tp.lblsubtotal.Text)
        Assert.Equal("130.00", tp.lbltaxtotal.Text)
        ' The grand total is bill 2's stored 1,290, not the row sum 1,100 + 130 = 1,230.
        Assert.Equal("1,290.00", tp.lblgrandtotal.Text)
        tp.cmdexcel.PerformClick()
        Assert.Equal("Polish", Exported("TodaySalesByProducts").Worksheets("Sheet1").Range("A2").Value)
    End Sub

    <Fact>
    Public Sub SalesByCategoriesGroupsThePeriodAndAnEmptyPeriodShowsNothing()
        ObjMain.mnusalebycat.PerformClick()
        Dim sc = RSalesCategory
        ' The date boxes take the current culture's short-date text, which is what CStr gives.
        sc.txtdatefrom.Text = CStr(Yesterday)
        sc.txtdateto.Text = CStr(Today)
        sc.cmdsearch.PerformClick()
        ' Over both days Shoes has two Runner lines: 2 × 1,000 = 2,000, plus 240 tax.
        Assert.Equal({"Care|1.00|100.00|10.00|110.00", "Shoes|2.00|2,000.00|240.00|2,240.00"}, Rows(sc.dgvsales))
        ' 2,410 is the two bills' stored totals, 1,120 + 1,290, not the rows' 110 + 2,240 = 2,350.
        Assert.Equal("2,410.00", sc.lblgrandtotal.Text)
        sc.cmdexcel.PerformClick()
        ' A3 is the second data row, Shoes, because Care sorts first.
        Assert.Equal("Shoes", Exported("SalesByCategories").Worksheets("Sheet1").Range("A3").Value)
        ' Five and six days ahead hold no bills, so the grid empties and both labels return to
        ' zero.
        sc.txtdatefrom.Text = CStr(Today.AddDays(5))
        sc.txtdateto.Text = CStr(Today.AddDays(6))
        sc.cmdsearch.PerformClick()
        Assert.Empty(Rows(sc.dgvsales))
        Assert.Equal("0 Records", sc.lblcount.Text)
        Assert.Equal("0.00", sc.lblgrandtotal.Text)
    End Sub

    <Fact>
    Public Sub SalesByProductsGroupsTheItemsOfThePeriod()
        ObjMain.mnusalebyprod.PerformClick()
        Dim sp = RSalesProduct
        sp.txtdatefrom.Text = CStr(Yesterday)
        sp.txtdateto.Text = CStr(Yesterday)
        sp.cmdsearch.PerformClick()
        ' Yesterday has only bill 1's Runner line; its total 1,120 is 1,000 plus 120 tax, while
        ' the sub total label shows 1,000.
        Assert.Equal({"101|Runner|1.00|1,000.00|120.00|1,120.00"}, Rows(sp.dgvsales))
        Assert.Equal("1,000.00", sp.lblsubtotal.Text)
        sp.cmdexcel.PerformClick()
        Assert.Equal("Runner", Exported("SalesByProducts").Worksheets("Sheet1").Range("B2").Value)
    End Sub

    <Fact>
    Public Sub SalesByBrandGroupsTheShopSalesOfThePeriod()
        ObjMain.mnusalesbrand.PerformClick()
        Dim sb = RSalesBrand
        sb.txtdatefrom.Text = CStr(Yesterday)
        sb.txtdateto.Text = CStr(Today)
        sb.cmdsearch.PerformClick()
        ' Bata sums both P1 lines: 2 + 1 = 3 pairs, 2,000 + 1,000, discount 100, tax 240 + 108 =
        ' 348, and total 2,240 + 1,008 = 3,248.
        Assert.Equal({"Bata|3.00|3,000.00|100.00|348.00|3,248.00", "Nike|1.00|500.00|0.00|60.00|560.00"}, Rows(sb.dgvsales))
        ' Only the start date moves, so from today Bata keeps just its 1,000 line with the 100
        ' discount.
        sb.txtdatefrom.Text = CStr(Today)
        sb.cmdsearch.PerformClick()
        Assert.Equal({"Bata|1.00|1,000.00|100.00|108.00|1,008.00", "Nike|1.00|500.00|0.00|60.00|560.00"}, Rows(sb.dgvsales))
        sb.cmdexcel.PerformClick()
        Assert.Equal("Nike", Exported("SalesByBrand").Worksheets("Sheet1").Range("A3").Value)
        ' Tomorrow has no shop sale, so the grid must be empty.
        sb.txtdatefrom.Text = CStr(Today.AddDays(1))
        sb.txtdateto.Text = CStr(Today.AddDays(1))
        sb.cmdsearch.PerformClick()
        Assert.Empty(Rows(sb.dgvsales))
    End Sub
End Class
