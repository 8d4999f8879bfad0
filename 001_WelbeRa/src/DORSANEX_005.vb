' Binds the embedded DORSANEX_005.rpt to a ReportClass subclass, which
' CachedDORSANEX_005.CreateReport builds on request. ResourceName and FullResourceName name the
' resource the base class loads. The thirteen section properties read ReportDefinition.Sections by
' fixed index, 0 through 12. Section names do not follow index order, so a property's number says
' nothing about its position. Any change to section order in the .rpt has to be mirrored here.
Imports System.ComponentModel

''' <summary>
''' Report over DORSANEX_005.rpt, with four group header and four group footer sections. It exposes
''' no parameter fields.
''' </summary>
Public Class DORSANEX_005
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Like the other overrides, the getter returns a constant and the setter keeps nothing.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "DORSANEX_005.rpt"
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
    ''' Manifest resource name with the WelbeRa prefix; it must match how the layout is embedded.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "WelbeRa.DORSANEX_005.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

#Region "Section Properties"

    ''' <summary>
    ''' Section1 and Section2 keep indices 0 and 1, as in the other DORSANEX classes. After these
    ''' two, names and positions diverge.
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

    ''' <summary>
    ''' GroupHeaderSection4 is index 2, the first group header in the layout, ahead of
    ''' GroupHeaderSection1 at index 3.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(2)
        End Get
    End Property

    ''' <summary>
    ''' Headers 1, 2 and 3 follow in that order at indices 3, 4 and 5.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(5)
        End Get
    End Property

    ''' <summary>
    ''' Section3 takes index 6, between the last group header at 5 and the first group footer at 7.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(6)
        End Get
    End Property

    ''' <summary>
    ''' Footers 3, 2 and 1 sit at indices 7, 8 and 9, the reverse of headers 1 to 3 at indices 3 to
    ''' 5.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(8)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(9)
        End Get
    End Property

    ''' <summary>
    ''' GroupFooterSection4 is index 10, the last footer, just as GroupHeaderSection4 is the first
    ''' header.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(10)
        End Get
    End Property

    ''' <summary>
    ''' Section4 and Section5 take the final indices 11 and 12. With thirteen sections, 12 is the
    ''' highest index read.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(11)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(12)
        End Get
    End Property

#End Region

End Class
