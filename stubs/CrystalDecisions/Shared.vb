' Stand-in for CrystalDecisions.Shared of the Crystal Reports engine, which is not rebuilt.
' A plain stand-in: it renders nothing; ReportDocument.ExportToDisk writes what the report was
' handed (parameters, data) as plain text. Only what the report classes and their callers use.

Namespace Global.CrystalDecisions.Shared

    ''' <summary>
    ''' A report parameter as the report classes hand it out (their Parameter_* properties).
    ''' </summary>
    Public Interface IParameterField
        ReadOnly Property Name() As String
        ''' <summary>The value last given through SetParameterValue; Nothing until then.</summary>
        ReadOnly Property Value() As Object
    End Interface

    ''' <summary>
    ''' The format the program asks ExportToDisk for. The stand-in writes plain text.
    ''' </summary>
    Public Enum ExportFormatType
        Excel
    End Enum

    ''' <summary>
    ''' Named only as the ToolboxBitmap anchor of the Cached* report classes.
    ''' </summary>
    Public Class ExportOptions
    End Class

    ''' <summary>
    ''' The viewer's request, passed to ICachedReport.GetCustomizedCacheKey. Holds nothing here.
    ''' </summary>
    Public Class RequestContext
    End Class

End Namespace
