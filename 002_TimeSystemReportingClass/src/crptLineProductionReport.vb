' The Crystal report crptLineProductionReport (in Crystal, a class generated from its .rpt design), for
' Reporting.LineProcuctionReportPrint: declares the report objects that function looks up by name.
Public Class crptLineProductionReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddText("txtHeader2")
        AddText("txtHeader3")
        AddText("txtHeader4")
    End Sub

End Class
