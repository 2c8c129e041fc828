Public Class TodaySaleByProd
    Inherits Form
End Class
