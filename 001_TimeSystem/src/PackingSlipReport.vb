''' <summary>
''' Opens a preview of the packing slip for the shipment ID typed into txtShipmentID. A
''' ReportProcessQueue form is given the footer text held on MDI, along with the shared setup and
''' current user.
''' </summary>
Public Class PackingSlipReport

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim LoadReportInstance As New ReportProcessQueue
        LoadReportInstance.SetReport_Name("PackingSlipReportPrint")
        LoadReportInstance.SetReport_Setup(MDI.TimeSystemReportingSetup)
        LoadReportInstance.SetReport_CurrentUser(MDI.CURRENTUSER)
        ' The shipment ID is the only selection value; unlike the date-range reports, no start or
        ' end date is set.
        LoadReportInstance.SetReport_ShipmentID(txtShipmentID.Text)
        LoadReportInstance.SetReport_ReportFooter(MDI.PackingSlipReportFooter)
        LoadReportInstance.SetReport_Preview(True)
        LoadReportInstance.SetReport_ReturnObjectType(2)
        LoadReportInstance.ProcessReport()
        LoadReportInstance.MdiParent = Me.MdiParent
        LoadReportInstance.Show()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub PackingSlipReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Focus goes to the shipment box on load so the user can type the ID straight away.
        txtShipmentID.Focus()
    End Sub
End Class
