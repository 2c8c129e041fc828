Public Class SalesByCategories
    Inherits Form
End Class
