' The Crystal report crptEDIImportLogReport (in Crystal, a class generated from its .rpt design), for
' Reporting.EDIImportLogReportPrint: declares the report objects that function looks up by name.
Public Class crptEDIImportLogReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddText("txtHeader2")
        AddText("txtHeader3")
        AddText("txtHeader4")
    End Sub

End Class
