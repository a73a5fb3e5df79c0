''' <summary>
''' Prints the EDI import log for a date range picked on the form. The range defaults to today on
''' load. Printing passes the range to a ReportProcessQueue preview form shown under the MDI parent.
''' </summary>
Public Class EDIImportLogReport

    Private Sub EmployeeTimeSheetReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both pickers start on today, so the default range covers one day.
        dtStart.Value = Now.Date
        dtEnd.Value = Now.Date
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'Launch Report Viewer
        Dim lCrxReport As New ReportProcessQueue

        lCrxReport.SetReport_Name("EDIImportLogReportPrint")
        lCrxReport.SetReport_Setup(MDI.TimeSystemReportingSetup)
        lCrxReport.SetReport_CurrentUser(MDI.CURRENTUSER)
        ' .Date drops any time of day the picker holds, so both bounds are passed as midnight.
        lCrxReport.SetReport_StartDate(dtStart.Value.Date)
        lCrxReport.SetReport_EndDate(dtEnd.Value.Date)
        lCrxReport.SetReport_Preview(True)
        lCrxReport.SetReport_ReturnObjectType(2)
        lCrxReport.ProcessReport()
        lCrxReport.MdiParent = MdiParent
        lCrxReport.Show()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
End Class
