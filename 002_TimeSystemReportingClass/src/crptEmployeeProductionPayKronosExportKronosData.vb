' The Crystal report crptEmployeeProductionPayKronosExportKronosData (in Crystal, a class generated from its .rpt design), for
' Reporting.EmployeeProductionPayKronosKronosDataReportPrint: declares the report objects that function looks up by name.
Public Class crptEmployeeProductionPayKronosExportKronosData
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
    End Sub

End Class
