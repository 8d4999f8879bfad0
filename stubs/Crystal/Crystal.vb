' Stand-in for Crystal Reports (CrystalDecisions.*): report objects keep data and parameters; the viewer shows them in a grid.
Namespace CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

    Public Interface IParameterField
    End Interface

    Public Class ParameterValues
        Inherits List(Of Object)
        Public Sub AddValue(ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class ParameterField
        Implements IParameterField
        Public ReadOnly Property CurrentValues As New ParameterValues
    End Class

    Public Class ParameterFields
        Inherits List(Of ParameterField)
        ' Fields are made on first use, so any index the reports name exists.
        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As ParameterField
            Get
                While Count <= index
                    Add(New ParameterField)
                End While
                Return MyBase.Item(index)
            End Get
        End Property
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Section
    End Class

    Public Class Sections
        Inherits List(Of Section)
        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While Count <= index
                    Add(New Section)
                End While
                Return MyBase.Item(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As CrystalDecisions.Shared.ParameterFields
        Friend Sub New(ByVal fields As CrystalDecisions.Shared.ParameterFields)
            ParameterFields = fields
        End Sub
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Public ReadOnly Property ParameterFields As New CrystalDecisions.Shared.ParameterFields
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As DataDefinition
        ' The DataTable or DataSet last given to SetDataSource.
        Public ReadOnly Property DataSource As Object

        Public Sub New()
            DataDefinition = New DataDefinition(ParameterFields)
        End Sub

        ''' <summary>
        ''' Only stores the object for the viewer; unlike Crystal Reports, no data is bound into a
        ''' report layout.
        ''' </summary>
        Public Sub SetDataSource(ByVal data As Object)
            _DataSource = data
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(1)
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private ReadOnly header As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private source As Object

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property DisplayStatusBar As Boolean
        Public Property SelectionFormula As String
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ViewTimeSelectionFormula As String

        Public Sub New()
            Controls.Add(grid)
            Controls.Add(header)
        End Sub

        ' A ReportDocument, or the path of a report file (kept as given).
        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                ShowReport()
            End Set
        End Property

        Public Overrides Sub Refresh()
            ShowReport()
            MyBase.Refresh()
        End Sub

        ' A report file here holds no layout, only its data: lines "Database=<database file>" and "Table=<table>".
        Private Shared Function Arquivo(ByVal caminho As String) As DataTable
            ' Unlike Crystal Reports, which loads a report layout from the file, this reads
            ' key=value lines: each splits at its first "=", a duplicate key keeps its last value,
            ' and a missing Database or Table key throws.
            caminho = caminho.Replace("\"c, "/"c)
            If Not IO.File.Exists(caminho) Then Return Nothing
            Dim v As New Dictionary(Of String, String)
            For Each l In IO.File.ReadAllLines(caminho)
                If l.Contains("=") Then v(l.Substring(0, l.IndexOf("="c))) = l.Substring(l.IndexOf("="c) + 1)
            Next
            ' A drive prefix loses its colon and resolves against the working directory, so
            ' C:\dados\x.fdb becomes <working dir>/C/dados/x.fdb.
            Dim banco = IO.Path.GetFullPath(System.Text.RegularExpressions.Regex.Replace(v("Database").Replace("\"c, "/"c), "^([A-Za-z]):", "$1"))
            Dim t As New DataTable
            Using da As New FirebirdSql.Data.FirebirdClient.FbDataAdapter("select * from " & v("Table"), "DataSource=localhost;Database=" & banco & ";User=SYSDBA;Password=masterkey;Charset=UTF8;Pooling=false")
                da.Fill(t)
            End Using
            Return t
        End Function

        Private Sub ShowReport()
            Dim doc = TryCast(source, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If doc Is Nothing Then
                header.Text = If(source Is Nothing, "", source.ToString())
                grid.DataSource = If(source Is Nothing, Nothing, Arquivo(source.ToString()))
                Return
            End If
            Dim lines As New List(Of String)
            For i = 0 To doc.ParameterFields.Count - 1
                If doc.ParameterFields(i).CurrentValues.Count > 0 Then lines.Add(i & ": " & String.Join(", ", doc.ParameterFields(i).CurrentValues))
            Next
            header.Text = String.Join(Environment.NewLine, lines)
            Dim ds = TryCast(doc.DataSource, DataSet)
            ' A DataSet shows only its first table in the grid; any other source goes to the grid
            ' as it is.
            grid.DataSource = If(ds IsNot Nothing AndAlso ds.Tables.Count > 0, ds.Tables(0), doc.DataSource)
        End Sub
    End Class
End Namespace
