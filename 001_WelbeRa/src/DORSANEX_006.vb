' Wraps the embedded DORSANEX_006.rpt in a ReportClass subclass. Two constant name properties
' point the base class at the layout resource. Section1 to Section5 fetch
' ReportDefinition.Sections(0) through Sections(4) on every read. Every override returns a fixed
' value and drops assignments.
Imports System.ComponentModel

''' <summary>
''' Report over the embedded DORSANEX_006.rpt layout. It exposes sections only, with no parameter
''' fields.
''' </summary>
Public Class DORSANEX_006
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Bare resource file name; it must stay in step with FullResourceName.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "DORSANEX_006.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True; the setter stores nothing.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Assembly-qualified resource name, the WelbeRa prefix followed by the file name.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "WelbeRa.DORSANEX_006.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

#Region "Section Properties"

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization. Each number is one above its
    ''' index, and the lookup relies only on section order in the .rpt.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' Section5 reads index 4, so the layout must keep at least five sections.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(4)
        End Get
    End Property

#End Region

End Class
