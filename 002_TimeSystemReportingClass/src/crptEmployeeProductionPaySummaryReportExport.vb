' The Crystal report crptEmployeeProductionPaySummaryReportExport (in Crystal, a class generated from its .rpt design), for
' Reporting.EmployeeProductionPaySummaryReportPrint, which looks up none of its report objects.
Public Class crptEmployeeProductionPaySummaryReportExport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

End Class
