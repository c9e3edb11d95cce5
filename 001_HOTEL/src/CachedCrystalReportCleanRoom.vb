' Wraps the CrystalReportCleanRoom report as a cacheable Crystal Reports source, where the caching
' layer calls CreateReport for a new document and reads fixed settings: always cacheable, no
' shared database logon info, and the library's default timeout.
Imports System.ComponentModel
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportCleanRoom
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    ''' <summary>
    ''' The setter discards its value, so the report stays cacheable whatever is assigned.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Assigned timeouts are ignored, and the library's default constant always applies.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim ReportDoc As New CrystalReportCleanRoom
        ' Handing over Site gives the new document the same container services as this component.
        ReportDoc.Site = Site
        Return ReportDoc
    End Function

    ''' <summary>
    ''' The request is not inspected.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        'value can be null we want default cache key then
        Return Nothing
    End Function
End Class
