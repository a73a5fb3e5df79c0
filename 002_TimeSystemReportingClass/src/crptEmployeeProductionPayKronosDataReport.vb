' The Crystal report crptEmployeeProductionPayKronosDataReport (in Crystal, a class generated from its .rpt design), for
' Reporting.EmployeeProductionPayReportPrint_KronosData: declares the report objects that function looks up by name.
Public Class crptEmployeeProductionPayKronosDataReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddText("txtHeader1")
        AddText("txtHeader2")
        AddText("txtHeader3")
        AddText("txtHeader4")
        AddText("txtDateRange")
    End Sub

End Class
