''' <summary>
''' Lets the user pick a department and a date range, then opens a preview of the line production
''' detail report. On load both dates default to today and the department list is filled from the
''' database. Printing first calls BuildProductionPayData for the chosen dates, then sets up a
''' ReportProcessQueue window, processes it, and shows it as a child of this form's MDI parent.
''' </summary>
Public Class LineProductionDetailReport
    'Load Departments
    Private Sub LoadDepartments()
        Dim cmdTemp As New SqlClient.SqlCommand
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Me.cmbDepartment.Items.Clear()
            ' Build the SQL statement.
            cmdTemp.Connection = MDI.DBConn
            ' The shared connection is opened here, and the Finally block closes it even when the
            ' query throws.
            OpenDBConnection()
            ' Sorting by Name and then ID keeps departments with the same name in a fixed order.
            cmdTemp.CommandText = "SELECT ID,Name FROM EmployeeDepartments ORDER BY Name,ID"
            Dim dr As SqlClient.SqlDataReader
            dr = cmdTemp.ExecuteReader
            Do While dr.Read
                'Add to ComboBox
                cmbDepartment.Items.Add(New ListItem(CStr(dr.Item("ID")), CStr(dr.Item("Name"))))
            Loop
            dr.Close()
            Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub EmployeeTimeSheetReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.dtStart.Value = Now.Date
        Me.dtEnd.Value = Now.Date
        LoadDepartments()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim rptToPrint As ReportProcessQueue
        ' SelectedIndex is -1 when nothing is chosen, for example when the department table is
        ' empty, so the Else branch warns instead.
        If cmbDepartment.SelectedIndex >= 0 Then
            BuildProductionPayData(Me.dtStart.Value.Date, Me.dtEnd.Value.Date)
            rptToPrint = New TimeSystem.ReportProcessQueue
            rptToPrint.SetReport_Name("LineProductionDetailReportPrint")
            rptToPrint.SetReport_Setup(MDI.TimeSystemReportingSetup)
            rptToPrint.SetReport_CurrentUser(MDI.CURRENTUSER)
            rptToPrint.SetReport_StartDate(Me.dtStart.Value.Date)
            rptToPrint.SetReport_EndDate(Me.dtEnd.Value.Date)
            ' ID and Name come from the ListItem that LoadDepartments created for this row.
            rptToPrint.SetReport_DepartmentID(CType(Me.cmbDepartment.SelectedItem, ListItem).ID.ToString)
            rptToPrint.SetReport_DepartmentName(CType(Me.cmbDepartment.SelectedItem, ListItem).Name.ToString)
            rptToPrint.SetReport_Preview(True)
            rptToPrint.SetReport_ReturnObjectType(ReportProcessQueue.enumReportOutputMethod.PrintToWindow)
            rptToPrint.ProcessReport()
            ' The report window is attached to the same MDI parent only after ProcessReport has
            ' run.
            rptToPrint.MdiParent = Me.MdiParent
            rptToPrint.Show()
        Else 'No Department Selected
            MsgBox("No Department Selected.", , "Required Information")
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
End Class
