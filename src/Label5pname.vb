' Wraps the embedded Label5pname.rpt Crystal report as a typed class. The report engine finds the
' layout through ResourceName, and the five SectionN properties hand back the loaded definition's
' sections by position. Callers can then adjust section settings without indexing the collection
' themselves.
Imports System.ComponentModel

Public Class Label5pname
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The setter discards whatever is assigned, so this class always resolves to the same report
    ''' resource.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Label5pname.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden from property grids and from designer code serialization, because the value is read
    ''' live from the report definition rather than stored.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections is zero-based, so Section1 maps to index 0 and Section5 to index 4; the
            ' loaded layout must define at least that many sections.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class
