' Lets the Crystal Reports engine cache the CR_Client_Mini_Statement_MO report. The engine asks
' CreateReport for a new document, and it takes its caching policy from constant property getters:
' cacheable, no shared database logon, and the default timeout.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCR_Client_Mini_Statement_MO
Inherits Component 
Implements CrystalDecisions.ReportSource.ICachedReport 



''' <summary>
''' The new report gets this component's Site before it is returned, so it joins the same container
''' or designer.
''' </summary>
Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
Dim n_CR_Client_Mini_Statement_MO As New CR_Client_Mini_Statement_MO
n_CR_Client_Mini_Statement_MO.Site = Site
CreateReport = n_CR_Client_Mini_Statement_MO
End Function

''' <summary>
''' No key is built from the request; returning Nothing leaves keying to the caller.
''' </summary>
Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String
    key = Nothing
    Return key
End Function

''' <summary>
''' Writes are dropped by the empty setter, so every read gives True.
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
