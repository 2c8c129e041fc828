Public Class SaleByBrand
    Inherits Form
End Class
