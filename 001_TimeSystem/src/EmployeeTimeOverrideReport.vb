''' <summary>
''' Date range for the time override preview.
''' </summary>
Public Class EmployeeTimeOverrideReport

    ''' <summary>
    ''' Both dates start at today, so an untouched form covers just today.
    ''' </summary>
    Private Sub EmployeeTimeOverrideReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtStart.Value = Now.Date
        dtEnd.Value = Now.Date
    End Sub

    ''' <summary>
    ''' No filter is sent, only the date range with times cut off by .Date. The preview then opens
    ''' as a child of this form's MDI parent.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim report As New ReportProcessQueue

        report.SetReport_Name("EmployeeTimeOverrideReportPrint")
        report.SetReport_Setup(MDI.TimeSystemReportingSetup)
        report.SetReport_CurrentUser(MDI.CURRENTUSER)
        report.SetReport_StartDate(dtStart.Value.Date)
        report.SetReport_EndDate(dtEnd.Value.Date)
        report.SetReport_Preview(True)
        report.SetReport_ReturnObjectType(2)
        report.ProcessReport()
        report.MdiParent = Me.MdiParent
        report.Show()
    End Sub

    ''' <summary>
    ''' Disposing closes the form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

End Class
