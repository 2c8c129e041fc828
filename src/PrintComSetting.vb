Public Class PrintComSetting
    Inherits Form
End Class
