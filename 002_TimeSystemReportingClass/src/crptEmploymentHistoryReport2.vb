' The Crystal report crptEmploymentHistoryReport2 (in Crystal, a class generated from its .rpt design), for
' Reporting.EmploymentHistoryReportPrint: declares the report objects that function looks up by name.
Public Class crptEmploymentHistoryReport2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
    End Sub

End Class
