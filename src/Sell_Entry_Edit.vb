Public Class Sell_Entry_Edit
    Inherits Form
End Class
