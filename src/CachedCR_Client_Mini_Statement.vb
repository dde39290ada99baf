' Wraps the CR_Client_Mini_Statement report as a cacheable source for the Crystal Reports engine.
' CreateReport yields a new document on demand. The properties report fixed caching choices:
' cacheable, no shared logon, and the shared default timeout.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCR_Client_Mini_Statement
Inherits Component 
Implements CrystalDecisions.ReportSource.ICachedReport 



''' <summary>
''' A fresh report object is made on every call, and its Site is copied from this component so both
''' sit in the same container.
''' </summary>
Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
Dim n_CR_Client_Mini_Statement As New CR_Client_Mini_Statement
n_CR_Client_Mini_Statement.Site = Site
CreateReport = n_CR_Client_Mini_Statement
End Function

''' <summary>
''' Nothing is returned whatever the request holds, so callers get no custom cache key.
''' </summary>
Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String
    key = Nothing
    Return key
End Function

''' <summary>
''' Set has an empty body, so assigned values are dropped and the getter stays True.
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
