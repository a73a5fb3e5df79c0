' The Crystal report crptInvoiceReport (in Crystal, a class generated from its .rpt design), for
' Reporting.InvoiceReportPrint: declares the report objects that function looks up by name.
Public Class crptInvoiceReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        AddText("txtHeader2")
        AddText("txtHeader3")
        AddText("txtHeader4")
        AddText("txtInvoiceMessage")
    End Sub

End Class
