' The Crystal report crptEmploymentHistoryReport2 (in Crystal, a class generated from its .rpt design), for
' Reporting.EmploymentHistoryReportPrint, which looks up none of its report objects.
Public Class crptEmploymentHistoryReport2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

End Class
