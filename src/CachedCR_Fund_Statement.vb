''' <summary>
''' Gives a Crystal Reports cache CR_Fund_Statement instances through ICachedReport, with a fixed
''' policy: cacheable, no shared database logon, and the library's default timeout. CreateReport
''' makes each instance. The property setters discard what they receive, so the policy changes only
''' in a subclass that overrides them.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedCR_Fund_Statement
    Inherits System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call yields a separate CR_Fund_Statement carrying this component's Site; if this
        ' component is unsited, that Site is Nothing.
        Dim _rpt As CR_Fund_Statement = New CR_Fund_Statement
        _rpt.Site = Me.Site
        Return _rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.[Shared].RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The request is ignored and no custom key is produced.
        Dim key As String = Nothing

        Return key
    End Function


    ''' <summary>
    ''' Setting IsCacheable has no effect; the getter answers True regardless.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class
