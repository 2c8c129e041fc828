Imports System.IO

''' <summary>The settings forms: what Save stores is what the next invoice uses.</summary>
Public Class SettingsTests
    Inherits Fixture

    Public Sub New()
        Pos("insert into category values (1,'Shoes')")
        ' Product 101 has no tax and an empty picture, so each invoice here has one plain line.
        Pos("insert into product values (1,101,'Runner','Runner Shoe',1000,1,1,1,0,'0','no',1,'')")
        ObjMain.Show()
    End Sub

    ''' <summary>Sells one item through Sell Entry and reads back the invoice it wrote.</summary>
    Private Function NextInvoice() As iTextSharp.text.pdf.PdfReader
        ' Single() needs exactly one file in the Invoice folder, so each test calls this at most
        ' once.
        ObjMain.mnusellentry.PerformClick()
        MSellEntry.txtitemcode.Text = "101"
        Raise(MSellEntry, "txtitemcode_LostFocus")
        MSellEntry.txtcustname.Text = "Asha"
        MSellEntry.cmdpay.PerformClick()
        ' The reply answers the box shown when the invoice cannot be printed.
        Answer(DialogResult.OK)
        MSellEntry.cmbpanelpayok.PerformClick()
        Return New iTextSharp.text.pdf.PdfReader(Directory.GetFiles(Path.Combine(Folder, "Invoice")).Single())
    End Function

    <Fact>
    Public Sub ApplicationSettingShowsAndSavesTheStoreLinesOfTheNextInvoice()
        ObjMain.mnuappsetting.PerformClick()
        ' Shoe Shop is what the form shows before any save.
        Assert.Equal("Shoe Shop", SApplication.txtstore_name.Text)
        SApplication.txtstore_name.Text = "Happy Feet"
        SApplication.txtcity.Text = "Pune"
        Answer(DialogResult.OK)
        SApplication.cmdsave.PerformClick()
        ' The currency, Rs., was not touched and stays in the row.
        Assert.Equal({"Happy Feet|Pune|Rs."}, PosRows("select store_name,city,currency from appsetting"))
        Dim text = iTextSharp.text.pdf.parser.PdfTextExtractor.GetTextFromPage(NextInvoice(), 1)
        Assert.Contains("Happy Feet", text)
        Assert.Contains("Pune", text)
    End Sub

    <Fact>
    Public Sub ApplicationSettingAddsTheRowWhenThereIsNone()
        ' With the row deleted, Save inserts a new one, and the untouched city stays empty.
        Pos("delete from appsetting")
        ObjMain.mnuappsetting.PerformClick()
        SApplication.txtstore_name.Text = "Happy Feet"
        Answer(DialogResult.OK)
        SApplication.cmdsave.PerformClick()
        Assert.Equal({"Happy Feet|"}, PosRows("select store_name,city from appsetting"))
    End Sub

    <Fact>
    Public Sub PrinterSettingSavesThePaperSizeOfTheNextInvoice()
        ObjMain.mnuprintcom.PerformClick()
        ' The form opens on receipt size 3 and discount 40.
        Assert.Equal("3", PrintCom.cmbreceiptsize.Text)
        Assert.Equal("40", PrintCom.txtdiscountper.Text)
        PrintCom.cmbreceiptsize.Text = "2"
        PrintCom.txtlmargin.Text = "0"
        Answer(DialogResult.OK)
        PrintCom.cmdsave.PerformClick()
        ' The row keeps style 1, discount 40 and rmargin 5, and takes the new size 2 and lmargin
        ' 0.
        Assert.Equal({"1|2|40|0|5"}, ShopRows("select lstyleid,receiptsize,discountper,lmargin,rmargin from settings"))
        Assert.Equal(2, PrintPaperSize)
        Assert.Equal(5.0, LMargin)
        ' Size 2 gives an invoice 2 × 72 = 144 points wide.
        Assert.Equal(144.0F, NextInvoice().GetPageSize(1).Width)
    End Sub
End Class
