' Wraps a Crystal Reports report as a designer component behind ICachedReport, returning fixed
' caching settings and building a fresh rptFlightSummWithOptions on each request; all property
' setters discard their values.
Option Strict On
Option Explicit On

Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptFlightSummWithOptions
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Returns Nothing whatever the request holds; being Overridable, a subclass can supply a
    ''' request-specific key instead.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

#Region "ICachedReport Interface"


    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' Always True; the empty setter means assigning False changes nothing.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Always False, so assignments are ignored.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The timeout is always the shared default, regardless of any value set.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)

        End Set
    End Property


    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As rptFlightSummWithOptions = New rptFlightSummWithOptions()
        ' Passing this component's Site gives the new report the same designer container.
        rpt.Site = Me.Site
        Return rpt
    End Function

#End Region

End Class
