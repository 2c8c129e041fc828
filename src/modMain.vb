Imports System.Data.OleDb
Imports System.Data.SQLite
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Shared connections, commands, open forms and settings of the program, and the numbering,
''' amount and ledger helpers that the forms share.
''' </summary>
Module modMain
    Public con As OleDbConnection
    Public scon As SQLiteConnection
    Public com, com1, com2 As OleDbCommand
    Public dr, dr1, dr2 As OleDbDataReader
    Public da As OleDbDataAdapter
    Public trans As OleDbTransaction
    Public scom1, scom2, scom3, scom4, scom5 As SQLiteCommand
    Public sdr1, sdr2, sdr3, sdr4, sdr5 As SQLiteDataReader
    Public sda As SQLiteDataAdapter

    Public ObjMain As MDIMain
    Public MSellEntry As SellEntry
    Public MSellEdit As Sell_Entry_Edit
    Public MSellDisplay As SellDisplay
    Public MCustomer As CustomerMaster
    Public MPincode As PincodeMaster
    Public MArea As AreaMaster
    Public MVendor As VendorMaster
    Public MCategory As CategoryMaster
    Public MbaseUnit As BaseUnitMaster
    Public MProduct As ProductMaster
    Public MPurEntry As PurchaseEntry1
    Public MPurDisplay As PurchaseDisplay
    Public MItemSequence As ItemSequence
    Public MDeleteItems As DeleteItems
    Public OpenStock As OpeningStock
    Public CurStock As CurrentStock
    Public StockLadger As StockAdjustment
    Public SApplication As ApplicationSetting
    Public PrintCom As PrintComSetting
    Public DatabaseSetting As ManageDatabase
    Public DeleteRecords As DeleteData
    Public EditProductPrice As EditPrice
    Public CustReceipt As Receipt
    Public CustBalance As CustBalanceLedger
    Public RLadger As LadgerReport
    Public RSalesSummary As SalesSummary
    Public RSalesByDate As SalesByDate
    Public RSalesProduct As SalesByProducts
    Public RSalesCategory As SalesByCategories
    Public RSalesCustomer As SaleByCust
    Public RSalesBrand As SaleByBrand
    Public RTodaySalesCategory As TodaySaleByCat
    Public RTodaySalesProduct As TodaySaleByProd
    Public Dia1 As Dialog1
    Public Dia2 As Dialog2

    Public AppPath As String
    Public PrintPaperSize As Integer
    Public DiscPer, LMargin, RMargin As Double
    Public MyLStyleId As Integer
    Public MyRStyleId As Integer = 1
    Public MSCatName As String
    Public GCustMob As String = ""
    Public GSellId As Integer
    Public AutoWeight As String = ""
    Public isRegisteredUser As Boolean
    Public RFlag As Boolean

    ''' <summary>
    ''' Creates the folders the program writes to beside AppPath and the Desktop, and opens the shop
    ''' database (con) and the POS database (scon) in AppPath\data.
    ''' </summary>
    Public Sub OpenDatabases()
        For Each folder In {"data", "BackupFolder", "Invoice", "Receipt"}
            IO.Directory.CreateDirectory(IO.Path.Combine(AppPath, folder))
        Next
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(AppPath, "data", "ShoeShop.mdb"))
        con.Open()
        scon = New SQLiteConnection("Data Source=" & IO.Path.Combine(AppPath, "data", "POS.db"))
        scon.Open()
    End Sub

    ''' <summary>Tables that live in the POS database (scon); every other table is the shop's (con).</summary>
    Private ReadOnly PosTables As String() = {"sale", "saleproduct", "customer", "area", "pincode", "receipt"}

    ''' <summary>One more than the highest id of table, in the database that holds it; 1 when empty.</summary>
    Public Function FindNextNo(ByVal table As String) As Integer
        If Not PosTables.Contains(table.ToLower()) Then Return NextId(table, Nothing)
        Dim max = New SQLiteCommand("select max(id) from " & table, scon).ExecuteScalar()
        Return If(IsDBNull(max), 0, CInt(max)) + 1
    End Function

    ''' <summary>FindNextNo for a shop table, inside the open transaction trans.</summary>
    Public Function FindNextNoTrans(ByVal table As String) As Integer
        Return NextId(table, trans)
    End Function

    ''' <summary>A formatted amount without its group separators, so that it can stand in SQL.</summary>
    Public Function Rep(ByVal amount As String) As String
        Return Replace(amount, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, "")
    End Function

    ''' <summary>Records one stock movement of a product in ladger and its openstock closing balance.</summary>
    Public Sub CreateLedgerEntry(ByVal code As String, ByVal name As String, ByVal qty As Double, ByVal type As String, ByVal ref As String, ByVal mode As String)
        LedgerEntry(code, name, qty, type, ref, mode, Nothing)
    End Sub

    ''' <summary>CreateLedgerEntry inside the open transaction trans.</summary>
    Public Sub CreateLedgerEntryTrans(ByVal code As String, ByVal name As String, ByVal qty As Double, ByVal type As String, ByVal ref As String, ByVal mode As String)
        LedgerEntry(code, name, qty, type, ref, mode, trans)
    End Sub

    Private Sub LedgerEntry(ByVal code As String, ByVal name As String, ByVal qty As Double, ByVal type As String, ByVal ref As String, ByVal mode As String, ByVal t As OleDbTransaction)
        Dim c As New OleDbCommand("select closingbal from ladger where ladgerprdid=? order by id desc", con, t)
        c.Parameters.AddWithValue("@code", code)
        Dim last = c.ExecuteScalar()
        Dim opening As Double = If(last Is Nothing OrElse IsDBNull(last), 0, CDbl(last))
        Dim plus As Double = If(mode = "Plus", qty, 0)
        Dim minus As Double = If(mode = "Plus", 0, qty)
        Dim closing = opening + plus - minus
        c = New OleDbCommand("insert into ladger values (?,?,?,?,?,?,?,?,?,?)", con, t)
        For Each v In New Object() {NextId("ladger", t), Today, code, name, type, ref, opening, plus, minus, closing}
            c.Parameters.AddWithValue("?", v)
        Next
        c.ExecuteNonQuery()
        c = New OleDbCommand("update openstock set closingbalance=? where prdid=?", con, t)
        c.Parameters.AddWithValue("@closing", closing)
        c.Parameters.AddWithValue("@code", code)
        If c.ExecuteNonQuery() = 0 Then
            c = New OleDbCommand("insert into openstock values (?,?,?,?,?)", con, t)
            For Each v In New Object() {NextId("openstock", t), code, name, closing, 0}
                c.Parameters.AddWithValue("?", v)
            Next
            c.ExecuteNonQuery()
        End If
    End Sub

    Private Function NextId(ByVal table As String, ByVal t As OleDbTransaction) As Integer
        Dim max = New OleDbCommand("select max(id) from " & table, con, t).ExecuteScalar()
        Return If(IsDBNull(max), 0, CInt(max)) + 1
    End Function

    ''' <summary>Records one movement of a customer's balance in cashladger and custbalance.</summary>
    Public Sub CreateCustLedgerEntry(ByVal custid As Integer, ByVal name As String, ByVal amount As Double, ByVal type As String, ByVal ref As String, ByVal mode As String, ByVal reference As String)
        Dim c As New SQLiteCommand("select custclosing_bal from custbalance where custid=@custid", scon)
        c.Parameters.AddWithValue("@custid", custid)
        Dim last = c.ExecuteScalar()
        Dim opening As Double = If(last Is Nothing OrElse IsDBNull(last), 0, CDbl(last))
        Dim plus As Double = If(mode = "Plus", amount, 0)
        Dim minus As Double = If(mode = "Plus", 0, amount)
        c = New SQLiteCommand("insert into cashladger (ladgerdate,custid,custname,ladgertype,ref,reference,openingbal,amtplus,amtminus,closingbal) values (?,?,?,?,?,?,?,?,?,?)", scon)
        For Each v In New Object() {Today.ToString("yyyy-MM-dd"), custid, name, type, ref, reference, opening, plus, minus, opening + plus - minus}
            c.Parameters.AddWithValue(Nothing, v)
        Next
        c.ExecuteNonQuery()
        c = New SQLiteCommand("insert or replace into custbalance (custid,custclosing_bal) values (@custid,@closing)", scon)
        c.Parameters.AddWithValue("@custid", custid)
        c.Parameters.AddWithValue("@closing", opening + plus - minus)
        c.ExecuteNonQuery()
    End Sub

    ''' <summary>Shows the rows of a report's query in its grid, amounts to two decimals.</summary>
    Public Sub FillGrid(ByVal grid As DataGridView, ByVal dt As DataTable)
        grid.Rows.Clear()
        For Each row As DataRow In dt.Rows
            grid.Rows.Add(row.ItemArray.Select(Function(v) If(TypeOf v Is Double, FormatNumber(v, 2), v)).ToArray())
        Next
    End Sub

    ''' <summary>
    ''' POS sales of the days from datefrom to dateto (yyyy-MM-dd), grouped by the given saleproduct
    ''' columns: quantity, sub total, tax and grand total of each group, then the bills' totals.
    ''' </summary>
    Public Sub GroupSales(ByVal grid As DataGridView, ByVal groupBy As String, ByVal datefrom As String, ByVal dateto As String, ByVal lblcount As Label, ByVal lblsubtotal As Label, ByVal lbltaxtotal As Label, ByVal lblgrandtotal As Label)
        Dim dt As New DataTable
        Dim sda As New SQLiteDataAdapter("select " & groupBy & ",sum(saleproduct.item_qty),sum(saleproduct.item_ttl_price),sum(saleproduct.item_tax_ttl),sum(saleproduct.item_ttl_price+saleproduct.item_tax_ttl) from sale,saleproduct where sale.id=saleproduct.sale and sale.payment_date between @from and @to group by " & groupBy & " order by " & groupBy, scon)
        sda.SelectCommand.Parameters.AddWithValue("@from", datefrom)
        sda.SelectCommand.Parameters.AddWithValue("@to", dateto)
        sda.Fill(dt)
        FillGrid(grid, dt)
        lblcount.Text = dt.Rows.Count & " Records"
        Dim c As New SQLiteCommand("select ifnull(sum(sub_total),0),ifnull(sum(tax_total),0),ifnull(sum(grand_total),0) from sale where payment_date between @from and @to", scon)
        c.Parameters.AddWithValue("@from", datefrom)
        c.Parameters.AddWithValue("@to", dateto)
        Dim r = c.ExecuteReader()
        r.Read()
        lblsubtotal.Text = FormatNumber(r(0), 2)
        lbltaxtotal.Text = FormatNumber(r(1), 2)
        lblgrandtotal.Text = FormatNumber(r(2), 2)
        r.Close()
    End Sub

    ''' <summary>
    ''' Writes a report grid, headers first, to a new sheet name_day-month-year.xls on the Desktop
    ''' (with _1, _2 ... when that file exists) and opens it, as the other reports do.
    ''' </summary>
    Public Sub ExportGrid(ByVal grid As DataGridView, ByVal name As String)
        Dim deskpath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Dim str = name & "_" & Now.Day & "-" & Now.Month & "-" & Now.Year
        Dim filename = str
        Dim no = 1
        Do While IO.File.Exists(deskpath & "\" & filename & ".xls")
            filename = str & "_" & no
            no += 1
        Loop
        filename = deskpath & "\" & filename & ".xls"
        Dim xlapp As New Excel.Application
        Dim xlbook = xlapp.Workbooks.Add()
        Dim xlsheet As Excel.Worksheet = xlbook.Sheets("sheet1")
        xlsheet.Columns.ColumnWidth = 15
        For c = 0 To grid.Columns.Count - 1
            xlsheet.Range(Chr(65 + c) & 1).Value = grid.Columns(c).HeaderText
            For r = 0 To grid.Rows.Count - 1
                xlsheet.Range(Chr(65 + c) & (r + 2)).Value = grid.Rows(r).Cells(c).Value
            Next
        Next
        xlsheet.Range("A1", Chr(64 + grid.Columns.Count) & 1).Font.Bold = True
        xlsheet.SaveAs(filename)
        xlbook.Close()
        xlapp.Quit()
        xlapp = New Excel.Application
        xlapp.Visible = True
        xlapp.Workbooks.Open(filename).Worksheets("Sheet1").Activate()
    End Sub
End Module
