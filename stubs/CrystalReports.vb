' Stand-in for Crystal Reports (a report renderer that is not to be had here). It holds only the
' members the report classes and frmReportViewer call, so that they build and construct; it
' renders nothing.
Imports System.ComponentModel

Namespace Global.CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(48)
    End Class
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class Section
    End Class

    Public Class ReportDefinition
        Public ReadOnly Sections As New List(Of Section)
    End Class

    Public Class PrintOptions
        Public PaperSize As Integer
    End Class

    Public Class Table
        ''' <summary>
        ''' SetDataSource ignores its source in this stub, unlike Crystal Reports, where it binds
        ''' the data to that report table.
        ''' </summary>
        Public Sub SetDataSource(ByVal source As Object)
        End Sub
    End Class

    Public Class Tables
        Default Public ReadOnly Property Item(ByVal name As String) As Table
            Get
                Return New Table
            End Get
        End Property
    End Class

    Public Class Database
        Public ReadOnly Tables As New Tables
    End Class

    Public Class ReportDocument
        Inherits Component
        Public ReadOnly ReportDefinition As New ReportDefinition
        Public ReadOnly PrintOptions As New PrintOptions
        Public ReadOnly Database As New Database
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName() As String
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Control
        Public ActiveViewIndex As Integer
        Public SelectionFormula As String
        Public ViewTimeSelectionFormula As String
        Public ReportSource As Object
        Public BorderStyle As System.Windows.Forms.BorderStyle
    End Class
End Namespace
