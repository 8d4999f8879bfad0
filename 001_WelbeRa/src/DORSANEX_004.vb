' Presents the embedded DORSANEX_004.rpt as a ReportClass subclass, which
' CachedDORSANEX_004.CreateReport creates. Resource naming comes from two constant properties that
' the base class uses to load the layout. Section access goes through ReportDefinition.Sections at
' indices 0 to 4. Setters on the overrides discard their values, so the class carries no
' configurable state.
Imports System.ComponentModel

''' <summary>
''' Report over the embedded DORSANEX_004.rpt layout. It has sections only and no parameter fields.
''' </summary>
Public Class DORSANEX_004
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Plain file name of the embedded layout; it is paired with FullResourceName.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "DORSANEX_004.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed True; assignments are ignored.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Prefixed resource name; it must match how the .rpt is embedded in the assembly.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "WelbeRa.DORSANEX_004.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

#Region "Section Properties"

    ''' <summary>
    ''' Each section property is hidden from the property grid and from designer code. It maps name
    ''' N to index N−1, so Section1 reads Sections(0).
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
    ''' Index 4 is the highest read, so the layout must keep at least five sections.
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
