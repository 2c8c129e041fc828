''' <summary>
''' Typed data set of the barcode label report: one table, product, with the columns the labels
''' print.
''' </summary>
Public Class producttab
    Inherits DataSet

    Public ReadOnly product As New DataTable("product")

    Public Sub New()
        product.Columns.Add("prdshortname")
        product.Columns.Add("prdretailprice")
        product.Columns.Add("prdid")
        Tables.Add(product)
    End Sub
End Class
