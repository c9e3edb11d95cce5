'If your application allows running of multiple reports, you may wish to
'provide simple report caching.  You can do this by creating a wrapper class 
'that implements the ICachedReport interface.  

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedReportDep
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    'The CreateReport factory method returns a new instance of the report.
    Public Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
            Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        'This method returns an instance of the report.  This report will be cached based
        'on the settings corresponding to the other methods you implement here.
        Dim rpt As New ReportDep
        ' Giving the report this component's site puts it in the same container as the wrapper.
        rpt.Site = Me.Site()
        Return rpt

    End Function


    'The GetCustomizedCacheKey method allows you to override the default 
    'caching mechanism of the Report Application Server (RAS).  By default, 
    'the RAS will use the name and parameters of a report creation request
    'as the cache key when retrieving a report.

    'Returning nothing in this method signals the cache manager to use the default mechanism
    'which is essentially the report name and its parameters to be the cachekey.
    Public Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
        Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Dim key As String = Nothing

        Return key

    End Function
    ''' <summary>
    ''' The setter discards its value, so the timeout is always DEFAULT_TIMEOUT.
    ''' </summary>
    Public Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut

        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            'This object only supports the DEFAULT_TIMEOUT value.
        End Set

    End Property

    'ShareDBLogonInfo specifies whether the logon information is global to the report, or
    'specific to the current instance.  False causes the logon information to be specific to the instance.
    Public Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This is always False. Any value that is set is ignored, so logon information stays
            ' per instance.
            ShareDBLogonInfo = False
        End Get
        Set(ByVal Value As Boolean)
            'This object does not support sharing logon information.
        End Set
    End Property

    'IsCacheable determines whether or not the report is to be cached.
    Public Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' This always returns True, and setting False has no effect.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'This object only supports being cached.
        End Set
    End Property

End Class
