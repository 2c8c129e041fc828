Public Class SalesByProducts
    Inherits Form
End Class
