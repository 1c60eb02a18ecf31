' Stands in for CrystalDecisions.Shared and CrystalDecisions.ReportSource (Crystal Reports): the enums and
' the few types the report classes name.
Namespace CrystalDecisions.Shared

    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperLetter = 1
    End Enum

    ' Date grouping periods, in the order the program's comments pair them with 0..7.
    Public Enum GroupCondition
        Daily = 0
        Weekly = 1
        Biweekly = 2
        Semimonthly = 3
        Monthly = 4
        Quarterly = 5
        Semiannually = 6
        Annually = 7
    End Enum

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace
