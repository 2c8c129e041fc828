Public Class SalesSummary
    Inherits Form
End Class
