Public Class ApplicationSetting
    Inherits Form
End Class
