' The Crystal report crptLoadSheetReport (in Crystal, a class generated from its .rpt design), for
' Reporting.LoadSheetReportPrint: declares the report objects that function looks up by name.
Public Class crptLoadSheetReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddText("txtHeader1")
        AddText("txtHeader2")
        AddText("txtHeader3")
        AddText("txtHeader4")
    End Sub

End Class
