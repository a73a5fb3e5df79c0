''' <summary>
''' Date range with an optional employee filter for the FMLA detail preview.
''' </summary>
Public Class EmployeeFMLADetailReport

#Region "Form Setup"

    ''' <summary>
    ''' Refills cmbEmployee with employees whose InActive flag is 0 or NULL, sorted by name. Each
    ''' entry is a ListItem, so the box shows Name while btnPrint_Click later reads ID. Clearing the
    ''' box first keeps a reload from doubling the list.
    ''' </summary>
    Private Sub LoadEmployees()
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader

        Try
            cmbEmployee.Items.Clear()

            cmd.Connection = MDI.DBConn

            OpenDBConnection()

            cmd.CommandText = "SELECT ID,Name FROM LineEmployees WHERE ISNULL(InActive,0)=0 ORDER BY Name"
            dr = cmd.ExecuteReader

            While dr.Read
                cmbEmployee.Items.Add(New ListItem(dr.Item("ID"), dr.Item("Name")))
            End While

            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            ' This runs on success or error, so the shared MDI.DBConn is closed again before the
            ' next OpenDBConnection.
            CloseDBConnection()
        End Try

    End Sub

    ''' <summary>
    ''' Both pickers start at today's date, so an untouched form covers a single day.
    ''' </summary>
    Private Sub EmployeeFMLADetailReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dtStart.Value = Now.Date

        dtEnd.Value = Now.Date

        LoadEmployees()

    End Sub

#End Region

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The employee filter needs a choice. With nothing selected, SelectedItem is Nothing, and
        ' the cast and .ID below would fail.
        If chkEmployee.Checked = True And cmbEmployee.SelectedIndex < 0 Then
            MsgBox("No Employee Selected.", MsgBoxStyle.OkOnly, "Required Information")
            Exit Sub
        End If

        Dim report As New ReportProcessQueue

        report.SetReport_Name("EmployeeFMLADetailReportPrint")

        report.SetReport_Setup(MDI.TimeSystemReportingSetup)

        report.SetReport_CurrentUser(MDI.CURRENTUSER)

        report.SetReport_StartDate(dtStart.Value.Date)

        report.SetReport_EndDate(dtEnd.Value.Date)

        If chkEmployee.Checked = True Then

            ' The checked filter sends the chosen ListItem's ID as text. When the box is
            ' unchecked, 0 is sent instead.
            report.SetReport_EmployeeID(CType(cmbEmployee.SelectedItem, ListItem).ID.ToString)

        Else

            report.SetReport_EmployeeID(0)

        End If

        report.SetReport_Preview(True)

        report.SetReport_ReturnObjectType(2)

        report.ProcessReport()

        ' Setting MdiParent before Show opens the preview inside the same MDI window as this form.
        report.MdiParent = Me.MdiParent
        report.Show()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

End Class
