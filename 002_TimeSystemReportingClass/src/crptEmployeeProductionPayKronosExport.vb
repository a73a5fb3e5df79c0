' The Crystal report crptEmployeeProductionPayKronosExport (in Crystal, a class generated from its .rpt design), for
' Reporting.EmployeeProductionPayKronosReportPrint, which looks up none of its report objects.
Public Class crptEmployeeProductionPayKronosExport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

End Class
