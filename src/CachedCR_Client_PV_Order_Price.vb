' Makes the CR_Client_PV_Order_Price report available to the Crystal Reports engine as a cacheable
' source. CreateReport produces a new document each time. The properties give a constant policy:
' cacheable, no shared database logon, and the shared default timeout.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCR_Client_PV_Order_Price
Inherits Component 
Implements CrystalDecisions.ReportSource.ICachedReport 



''' <summary>
''' A fresh report is made per call and handed this component's Site, so it sits alongside this
''' component in one container.
''' </summary>
Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
Dim n_CR_Client_PV_Order_Price As New CR_Client_PV_Order_Price
n_CR_Client_PV_Order_Price.Site = Site
CreateReport = n_CR_Client_PV_Order_Price
End Function

''' <summary>
''' Request data is not consulted; the method returns Nothing rather than a custom key.
''' </summary>
Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String
    key = Nothing
    Return key
End Function

''' <summary>
''' Assignments are ignored by the empty setter, so the getter always gives True.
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
