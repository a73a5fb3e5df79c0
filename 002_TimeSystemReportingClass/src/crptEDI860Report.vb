' The Crystal report crptEDI860Report (in Crystal, a class generated from its .rpt design), for
' Reporting.EDI860ReportPrint: declares the report objects that function looks up by name.
Public Class crptEDI860Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddText("txtHeader1")
        AddText("txtHeader2")
        AddText("txtHeader3")
        AddText("txtHeader4")
    End Sub

End Class
