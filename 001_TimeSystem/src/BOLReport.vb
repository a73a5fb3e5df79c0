''' <summary>
''' Prints a bill of lading report, either for the shipment ID typed in or, when the master BOL box
''' is checked, for the shipment list stored under that master BOL. The resulting ID string is
''' handed to a ReportProcessQueue form, which is configured, processed and shown as a preview child
''' of this form's MDI parent. Any exception is shown in a message box, and connection 5 is closed
''' in every case.
''' </summary>
Public Class BOLReport

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim lcmd As New SqlClient.SqlCommand
        Dim LSSQL As String
        Dim lShipmentList As String
        lShipmentList = ""

        Try
            If chkMasterBOL.Checked = True Then
                lcmd.Connection = MDI.DBConn5
                OpenDBConnection5()
                LSSQL = "SELECT ISNULL(BOLList,@ShipmentID) AS ShipmentList FROM MasterBOL WHERE MasterBOL=@ShipmentID"
                lcmd.CommandText = LSSQL
                ' The textbox text is converted to bigint when the command runs, so non-numeric
                ' input raises an exception that is caught below.
                lcmd.Parameters.Add(New SqlClient.SqlParameter("@ShipmentID", SqlDbType.BigInt)).Value = txtShipmentID.Text
                ' ISNULL returns the master ID itself when BOLList is null; if no MasterBOL row
                ' matches, ExecuteScalar returns Nothing and no list is passed on.
                lShipmentList = lcmd.ExecuteScalar
            Else
                lShipmentList = txtShipmentID.Text
            End If

            Dim lReportToPrint As New ReportProcessQueue
            lReportToPrint.SetReport_Name("BOLReportPrint")
            lReportToPrint.SetReport_Setup(MDI.TimeSystemReportingSetup)
            lReportToPrint.SetReport_CurrentUser(MDI.CURRENTUSER)
            lReportToPrint.SetReport_ShipmentID(lShipmentList)
            lReportToPrint.SetReport_ShowInvoiceTotal(chkShowInvoiceAmount.Checked)

            'Launch Report Viewer
            lReportToPrint.SetReport_Preview(True)
            lReportToPrint.SetReport_ShowInvoiceTotal(chkShowInvoiceAmount.Checked)
            lReportToPrint.SetReport_ReturnObjectType(2)
            lReportToPrint.ProcessReport()
            lReportToPrint.MdiParent = MdiParent
            lReportToPrint.Show()

        Catch lException As Exception
            MessageBox.Show(lException.ToString)
        Finally
            ' This runs on both branches, including when the unchecked path never opened the
            ' connection.
            CloseDBConnection5()
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub PackingSlipReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtShipmentID.Focus()

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMasterBOL.CheckedChanged

    End Sub
End Class
