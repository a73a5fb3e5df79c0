' The Crystal report crptBOLReport (in Crystal, a class generated from its .rpt design), for
' Reporting.BOLReportPrint: declares the report objects that function looks up by name.
Public Class crptBOLReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddText("txtShipList")
        AddText("Text16", "Invoice Total:")
        AddField("InvoiceTotal1")
    End Sub

End Class
