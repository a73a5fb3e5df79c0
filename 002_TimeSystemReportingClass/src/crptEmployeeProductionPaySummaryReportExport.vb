' The Crystal report crptEmployeeProductionPaySummaryReportExport (in Crystal, a class generated from its .rpt design), for
' Reporting.EmployeeProductionPaySummaryReportPrint: declares the report objects that function looks up by name.
Public Class crptEmployeeProductionPaySummaryReportExport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
    End Sub

End Class
