''' <summary>
''' Window that Reporting's functions return for ReturnObject 3: its viewer holds the report, and the
''' caller shows the form.
''' </summary>
Public Class ReportViewer

End Class
