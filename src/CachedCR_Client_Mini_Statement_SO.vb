' Provides the CR_Client_Mini_Statement_SO report to the Crystal Reports engine through its
' cached-report contract. CreateReport builds each document, while the properties fix the caching
' policy: cacheable, unshared logon, and the common default timeout.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCR_Client_Mini_Statement_SO
Inherits Component 
Implements CrystalDecisions.ReportSource.ICachedReport 



''' <summary>
''' A separate report object is created on every call, and it inherits this component's Site so it
''' lives in the same container.
''' </summary>
Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
Dim n_CR_Client_Mini_Statement_SO As New CR_Client_Mini_Statement_SO
n_CR_Client_Mini_Statement_SO.Site = Site
CreateReport = n_CR_Client_Mini_Statement_SO
End Function

''' <summary>
''' The request argument goes unused, and the result is always Nothing, not a custom key.
''' </summary>
Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String
    key = Nothing
    Return key
End Function

''' <summary>
''' Assignments have no effect because the setter body is empty, so the value stays True.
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
