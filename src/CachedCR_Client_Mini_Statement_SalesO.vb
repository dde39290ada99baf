' Exposes the CR_Client_Mini_Statement_SalesO report to the Crystal Reports engine as a cacheable
' source. The engine calls CreateReport whenever it needs a document, and it reads the caching
' policy from getters that return constants and ignore any writes.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCR_Client_Mini_Statement_SalesO
Inherits Component 
Implements CrystalDecisions.ReportSource.ICachedReport 



''' <summary>
''' Returns a brand-new report on every call, carrying this component's Site so that it belongs to
''' the same container or designer surface.
''' </summary>
Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
Dim n_CR_Client_Mini_Statement_SalesO As New CR_Client_Mini_Statement_SalesO
n_CR_Client_Mini_Statement_SalesO.Site = Site
CreateReport = n_CR_Client_Mini_Statement_SalesO
End Function

''' <summary>
''' Every request yields Nothing here, so the cache key never depends on request content.
''' </summary>
Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String
    key = Nothing
    Return key
End Function

''' <summary>
''' With an empty setter, assigning False changes nothing, and the getter still returns True.
''' </summary>
Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
        Return True
    End Get
    Set
    End Set
End Property

Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
        Return False
    End Get
    Set
    End Set
End Property



Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
        Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
End Property

End Class
