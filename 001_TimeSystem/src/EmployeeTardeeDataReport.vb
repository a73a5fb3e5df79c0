''' <summary>
''' The punch detail screen's date range and filters, previewing the tardy data report.
''' </summary>
Public Class EmployeeTardeeDataReport
    Inherits EmployeePunchDetailReport

    Public Sub New()
        ReportName = "EmployeeTardeeReportPrint"
        Me.Name = "EmployeeTardeeDataReport"
        Me.Text = "Employee Tardy Data Report"
    End Sub

End Class
