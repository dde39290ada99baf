' Supplies the CR_Client_PV_Manager report to the Crystal Reports engine through its cached-report
' interface. The engine obtains each document from CreateReport and takes fixed caching values
' from the properties: cacheable, unshared logon, and the default timeout.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCR_Client_PV_Manager
Inherits Component 
Implements CrystalDecisions.ReportSource.ICachedReport 



''' <summary>
''' Each call creates its own report object and gives it this component's Site, placing it in the
''' same container context.
''' </summary>
Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
Dim n_CR_Client_PV_Manager As New CR_Client_PV_Manager
n_CR_Client_PV_Manager.Site = Site
CreateReport = n_CR_Client_PV_Manager
End Function

''' <summary>
''' Returns Nothing for every request, so no custom cache key is ever supplied.
''' </summary>
Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String
    key = Nothing
    Return key
End Function

''' <summary>
''' Any value assigned is lost in the empty setter, so reads keep returning True.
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
