' Wraps the DORSANEX_001.rpt layout, embedded in the assembly, as a strongly typed ReportClass
' subclass, which CachedDORSANEX_001.CreateReport instantiates. ResourceName and FullResourceName
' name the resource the base class loads. The section and parameter properties then read
' ReportDefinition.Sections and DataDefinition.ParameterFields at fixed indices. Every override
' returns a constant and its setter discards what is assigned. The index order here must therefore
' match the section and parameter order stored in the .rpt file.
Imports System.ComponentModel

''' <summary>
''' Report over the embedded DORSANEX_001.rpt layout. Every section and parameter below is looked up
''' by position, never by name.
''' </summary>
Public Class DORSANEX_001
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Short file name of the layout; FullResourceName below repeats it with the WelbeRa prefix, so
    ''' both must change together if the .rpt is renamed.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "DORSANEX_001.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True, and the empty setter drops any assigned value.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Namespace-qualified name under which the .rpt must be embedded for the base class to locate
    ''' it.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "WelbeRa.DORSANEX_001.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

#Region "Section Properties"

    ''' <summary>
    ''' Browsable(False) keeps these properties out of the property grid, and Hidden keeps the
    ''' designer from serializing them. Each name is one above its index, so Section1 reads
    ''' Sections(0) and Section5 reads Sections(4).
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

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(4)
        End Get
    End Property

#End Region

#Region "Parameter Fields"

    ''' <summary>
    ''' Parameter_CODEMPRESA reads index 0, Parameter_RAZAO 1, Parameter_CNPJ 2 and
    ''' Parameter_ENDERACO 3. Each property returns whatever parameter sits at that position in the
    ''' layout, whatever it is named there.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CODEMPRESA() As CrystalDecisions.Shared.IParameterField
        Get
            Return MyBase.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RAZAO() As CrystalDecisions.Shared.IParameterField
        Get
            Return MyBase.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CNPJ() As CrystalDecisions.Shared.IParameterField
        Get
            Return MyBase.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ENDERACO() As CrystalDecisions.Shared.IParameterField
        Get
            Return MyBase.DataDefinition.ParameterFields(3)
        End Get
    End Property

#End Region

End Class
