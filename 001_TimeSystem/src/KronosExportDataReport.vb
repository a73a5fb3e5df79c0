''' <summary>
''' Lets the user pick a date range and opens one of two production pay report previews for it,
''' chosen by the chkUseKronosData check box. Each print first calls BuildProductionPayData with the
''' same start and end dates. It then configures a ReportProcessQueue form through its setters, runs
''' ProcessReport and shows the form inside this form's MDI parent. The setup and current user come
''' from shared values on MDI.
''' </summary>
Public Class KronosExportDataReport

    Private Sub EmployeeTimeSheetReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both pickers default to today, so an untouched form covers a single day; despite its
        ' name, this handler runs on this form's Load.
        dtStart.Value = Now.Date
        dtEnd.Value = Now.Date
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Passing .Date drops any time part, so this call gets the same day boundaries the report
        ' is given below.
        Call BuildProductionPayData(dtStart.Value.Date, dtEnd.Value.Date)

        ' Unchecked selects the first report name; the two branches differ only in that name.
        If chkUseKronosData.Checked = False Then
            Dim LoadReportInstance As New ReportProcessQueue
            LoadReportInstance.SetReport_Name("EmployeeProductionPayKronosReportPrint")
            LoadReportInstance.SetReport_Setup(MDI.TimeSystemReportingSetup)
            LoadReportInstance.SetReport_CurrentUser(MDI.CURRENTUSER)
            LoadReportInstance.SetReport_StartDate(dtStart.Value.Date)
            LoadReportInstance.SetReport_EndDate(dtEnd.Value.Date)
            LoadReportInstance.SetReport_Preview(True)
            LoadReportInstance.SetReport_ReturnObjectType(2)
            LoadReportInstance.ProcessReport()
            LoadReportInstance.MdiParent = Me.MdiParent
            LoadReportInstance.Show()
        Else
            Dim LoadReportInstance As New ReportProcessQueue
            LoadReportInstance.SetReport_Name("EmployeeProductionPayKronosKronosDataReportPrint")
            LoadReportInstance.SetReport_Setup(MDI.TimeSystemReportingSetup)
            LoadReportInstance.SetReport_CurrentUser(MDI.CURRENTUSER)
            LoadReportInstance.SetReport_StartDate(dtStart.Value.Date)
            LoadReportInstance.SetReport_EndDate(dtEnd.Value.Date)
            LoadReportInstance.SetReport_Preview(True)
            LoadReportInstance.SetReport_ReturnObjectType(2)
            LoadReportInstance.ProcessReport()
            LoadReportInstance.MdiParent = Me.MdiParent
            LoadReportInstance.Show()
        End If

    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
End Class
