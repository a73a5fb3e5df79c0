''' <summary>
''' Prints an invoice report for the typed invoice ID. The shared invoice footer from MDI is added,
''' and the report opens as a preview form under the MDI parent.
''' </summary>
Public Class InvoiceReport

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim lReportToPrint As New ReportProcessQueue
        lReportToPrint.SetReport_Name("InvoiceReportPrint")
        lReportToPrint.SetReport_Setup(MDI.TimeSystemReportingSetup)
        lReportToPrint.SetReport_CurrentUser(MDI.CURRENTUSER)
        ' The ID is passed as the raw textbox text, with no check here that it is filled in or
        ' numeric.
        lReportToPrint.SetReport_InvoiceID(txtInvoiceID.Text)
        lReportToPrint.SetReport_ReportFooter(MDI.InvoiceReportFooter)
        lReportToPrint.SetReport_Preview(True)
        lReportToPrint.SetReport_ReturnObjectType(2)
        lReportToPrint.ProcessReport()
        lReportToPrint.MdiParent = MdiParent
        lReportToPrint.Show()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub PackingSlipReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Focusing the ID box on load lets the user type an invoice number right away.
        txtInvoiceID.Focus()
    End Sub
End Class
