' The Crystal report crptPackingSlipReport (in Crystal, a class generated from its .rpt design), for
' Reporting.PackingSlipReportPrint: declares the report objects that function looks up by name.
Public Class crptPackingSlipReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddText("txtHeader1")
        AddText("txtHeader2")
        AddText("txtHeader3")
        AddText("txtHeader4")
        AddText("txtPackingSlipMessage")
    End Sub

End Class
