' Exposes the embedded DORSANEX_002.rpt as a ReportClass subclass, which
' CachedDORSANEX_002.CreateReport instantiates. ResourceName and FullResourceName identify the
' manifest resource the base class loads. Section1 to Section5 return ReportDefinition.Sections(0)
' to Sections(4) on each read. Every overridden property returns a constant and ignores
' assignment.
Imports System.ComponentModel

''' <summary>
''' Report over the embedded DORSANEX_002.rpt layout. Unlike DORSANEX_001, it exposes no parameter
''' fields.
''' </summary>
Public Class DORSANEX_002
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Bare file name of the layout; it must agree with the file part of FullResourceName.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "DORSANEX_002.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Must equal the manifest name the .rpt is embedded under, WelbeRa plus the file name.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "WelbeRa.DORSANEX_002.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

#Region "Section Properties"

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization. Each property is a live
    ''' lookup by position, so reordering sections in the .rpt changes what it returns.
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
    ''' Section5 reads index 4, the highest position this class uses, so the layout needs at least
    ''' five sections.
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
