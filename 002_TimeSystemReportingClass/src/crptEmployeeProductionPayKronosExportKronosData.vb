' The Crystal report crptEmployeeProductionPayKronosExportKronosData (in Crystal, a class generated from its .rpt design), for
' Reporting.EmployeeProductionPayKronosKronosDataReportPrint, which looks up none of its report objects.
Public Class crptEmployeeProductionPayKronosExportKronosData
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

End Class
