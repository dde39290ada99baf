''' <summary>
''' Exposes CR_Gold_Stock_Movement to Crystal Reports caching via ICachedReport. Callers obtain
''' report instances from CreateReport and read constant caching answers: cacheable, logon
''' information unshared, default timeout. Values written to the properties are thrown away because
''' each setter body is empty.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedCR_Gold_Stock_Movement
    Inherits System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' No instance is reused here; every call constructs one and copies over this component's
        ' Site.
        Dim _rpt As CR_Gold_Stock_Movement = New CR_Gold_Stock_Movement
        _rpt.Site = Me.Site
        Return _rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.[Shared].RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key stays Nothing for all requests.
        Dim key As String = Nothing

        Return key
    End Function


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
            ' The library constant is read on each call, and a value assigned through the setter
            ' is not kept.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class
