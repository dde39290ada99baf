' Serves as a cacheable report source for the Crystal Reports engine. The engine calls
' CreateReport to get a fresh CR_Check_Paid document, then reads the constant cache settings below
' to decide how that document is stored and reused.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCR_Check_Paid
Inherits Component 
Implements CrystalDecisions.ReportSource.ICachedReport 



''' <summary>
''' Each call builds a new instance and hands over this component's Site, so the report shares the
''' same container or designer context.
''' </summary>
Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
Dim n_CR_Check_Paid As New CR_Check_Paid
n_CR_Check_Paid.Site = Site
CreateReport = n_CR_Check_Paid
End Function

''' <summary>
''' The request argument is ignored and Nothing is returned, so no per-request key is supplied.
''' </summary>
Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String
    key = Nothing
    Return key
End Function

''' <summary>
''' The empty setter discards any assignment, so this always reads True.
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
