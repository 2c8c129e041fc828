Public Class Dialog2
    Inherits Form
End Class
