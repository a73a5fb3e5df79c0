''' <summary>
''' Lets the user pick a date range and opens a preview of the line production report for it. A
''' ReportProcessQueue form is configured through its setters, ProcessReport is called, and the form
''' is shown inside this form's MDI parent.
''' </summary>
Public Class LineProductionReport

    Private Sub EmployeeTimeSheetReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both dates start at today, giving a one-day range until the user changes them.
        dtStart.Value = Now.Date
        dtEnd.Value = Now.Date
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim LoadReportInstance As New ReportProcessQueue
        LoadReportInstance.SetReport_Name("LineProcuctionReportPrint")
        LoadReportInstance.SetReport_Setup(MDI.TimeSystemReportingSetup)
        LoadReportInstance.SetReport_CurrentUser(MDI.CURRENTUSER)
        LoadReportInstance.SetReport_StartDate(dtStart.Value.Date)
        LoadReportInstance.SetReport_EndDate(dtEnd.Value.Date)
        LoadReportInstance.SetReport_Preview(True)
        LoadReportInstance.SetReport_ReturnObjectType(2)
        LoadReportInstance.ProcessReport()
        ' The preview takes this form's MDI parent, so it opens in the same MDI window.
        LoadReportInstance.MdiParent = Me.MdiParent
        LoadReportInstance.Show()

    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
End Class
