' Stand-in for CrystalDecisions.ReportSource of the Crystal Reports engine, which is not rebuilt.
' A plain stand-in: it renders nothing; ReportDocument.ExportToDisk writes what the report was
' handed (parameters, data) as plain text. Only what the Cached* report classes use.

Namespace Global.CrystalDecisions.ReportSource

    ''' <summary>
    ''' A report a viewer may cache: the Cached* classes implement it and build their report in
    ''' CreateReport. Nothing in the stand-in caches.
    ''' </summary>
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        ''' <summary>
        ''' The cache time-out the Cached* classes report. The value is the stand-in's own choice;
        ''' nothing reads it.
        ''' </summary>
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)

        Private Sub New()
        End Sub
    End Class

End Namespace
