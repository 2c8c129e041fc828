''' <summary>Today Sales By Category grouped by item: each item sold today, and the day's totals.</summary>
Public Class TodaySaleByProd

    Private Sub TodaySaleByProd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim datestr = Format(Now(), "yyyy-MM-dd")
        lbltoday.Text = "Today : " & datestr
        GroupSales(dgvsales, "saleproduct.item_name", datestr, datestr, lblcount, lblsubtotal, lbltaxtotal, lblgrandtotal)
    End Sub

    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        ExportGrid(dgvsales, "TodaySalesByProducts")
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
