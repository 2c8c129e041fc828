' Binds the embedded Test.rpt Crystal report to a class the application can instantiate.
' ResourceName tells the engine which layout to load. Each SectionN property returns one section
' of that loaded definition by its fixed position.
Imports System.ComponentModel

Public Class Test
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Assignments are ignored, so the resource name cannot be redirected to another layout.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Test.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the designer and its generated code, since the section comes from the report at
    ''' run time.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 0 is the first section; the numbering in each property name is one higher than
            ' the index it reads.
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
            ' The layout must contain at least five sections for this index to resolve.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class
