''' <summary>
''' Cacheable source component for DORSANEX_002. A new report instance is created on every
''' CreateReport call.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedDORSANEX_002
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Calls only the base Component constructor; all settings below are constant getters.
    ''' </summary>
    Public Sub New()
            MyBase.New()
        End Sub

    ''' <summary>
    ''' Fixed at True; values written through the setter are thrown away.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)

            End Set
        End Property

    ''' <summary>
    ''' Fixed at False, so logon info is not offered for sharing; the setter is a no-op.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
            Get
                Return False
            End Get
            Set(ByVal value As Boolean)

            End Set
        End Property

    ''' <summary>
    ''' Uses the library's default timeout; a new TimeSpan cannot be set through this property.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
            Get
                Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set(ByVal value As System.TimeSpan)

            End Set
        End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New DORSANEX_002
        ' Passes this component's Site on, so the report shares its container; it passes Nothing
        ' when unsited.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Never reads request and returns Nothing, so no custom cache key is produced.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function
End Class
