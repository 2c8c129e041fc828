''' <summary>
''' Form class that declares no members of its own here.
''' </summary>
Public Class frmReportViewer

End Class
