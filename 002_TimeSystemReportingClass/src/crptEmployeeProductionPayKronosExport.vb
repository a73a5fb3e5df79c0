' The Crystal report crptEmployeeProductionPayKronosExport (in Crystal, a class generated from its .rpt design), for
' Reporting.EmployeeProductionPayKronosReportPrint: declares the report objects that function looks up by name.
Public Class crptEmployeeProductionPayKronosExport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
    End Sub

End Class
