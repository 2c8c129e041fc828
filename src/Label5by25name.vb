''' <summary>
''' Typed report over the compiled Label5by25name.rpt barcode label layout; CachedLabel5by25name
''' creates instances of it for the viewer cache.
''' </summary>
Public Class Label5by25name
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Label5by25name.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class
