' Clicking the 860 import button passes the typed file name and code "860" to ImportEDI.
Imports TimeSystemReportingClass
Partial Public Class EDIProcessor
    Inherits System.Windows.Forms.Form

    Private Sub btnImport860_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport860.Click
        ImportEDI(txtFileName.Text, "860")
    End Sub


End Class
