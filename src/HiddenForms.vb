' Forms reached only from menu items and buttons that the designers hide and no code shows: each
' is the plainest form of its name, titled after its menu item.

Public Class AreaMaster
    Inherits Form
    Public Sub New()
        Text = "Area Master"
    End Sub
End Class

Public Class PincodeMaster
    Inherits Form
    Public Sub New()
        Text = "Pincode Master"
    End Sub
End Class

Public Class VendorMaster
    Inherits Form
    Public Sub New()
        Text = "Vendor Master"
    End Sub
End Class

Public Class CategoryMaster
    Inherits Form
    Public Sub New()
        Text = "Category Master"
    End Sub
End Class

Public Class BaseUnitMaster
    Inherits Form
    Public Sub New()
        Text = "Base Unit Master"
    End Sub
End Class

Public Class CustBalanceLedger
    Inherits Form
    Public Sub New()
        Text = "Customer Balance Ledger Report"
    End Sub
End Class

Public Class SaleByCust
    Inherits Form
    Public Sub New()
        Text = "Sales By Customers"
    End Sub
End Class
