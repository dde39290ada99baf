Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions),"report.bmp")> _
Partial Public Class CachedCR_RV_Manager
        Inherits System.ComponentModel.Component
        Implements ICachedReport
    Public Sub New()
        MyBase.New
    End Sub

    '''<summary>
    '''Gets or sets a value indicating if the report object is cacheable.
    '''</summary>
    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
        End Set
    End Property

    '''<summary>
    '''Gets or sets a value indicating whether subreport objects will share logon information
    '''with the main report.
    '''</summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
        End Set
    End Property

    '''<summary>
    '''Gets or sets the amount of time in minutes from the time the report object is cached until
    '''it expires.
    '''</summary>
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    '''<summary>
    '''Creates an instance of the cached report.
    '''</summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim objRpt As CR_RV_Manager = New CR_RV_Manager
        objRpt.Site = Site
        Return objRpt
    End Function

    '''<summary>
    '''Gets the report object's cache key.
    '''</summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function
End Class
