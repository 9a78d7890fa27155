''' <summary>
''' Hands out fresh CrystalReport_RPT_SATETI_Month_28 documents to a cached report source. The
''' caching layer reads these interface members to decide whether to cache, for how long and under
''' which key, and calls CreateReport whenever it needs a new document. Every property returns a
''' constant and ignores assignments, so behaviour changes only by overriding these Overridable
''' members in a subclass.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_RPT_SATETI_Month_28
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Always True; the empty setter means assigning False has no effect.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always False, and assignments are dropped the same way.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Reads the library's default constant on each call rather than a stored value, so the
            ' cache timeout always follows that default.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As Global.System.TimeSpan)
            ' do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As SyreRen.CrystalReport_RPT_SATETI_Month_28 = New SyreRen.CrystalReport_RPT_SATETI_Month_28
        ' Gives the new report this component's Site so both sit in the same container; when this
        ' component is unsited, the report's Site is Nothing too.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        key = Nothing
        ' Default-generated method
        ' to use the Report Source Object's
        ' ID when caching, return null from 
        ' this method.
        Return key
    End Function
End Class
