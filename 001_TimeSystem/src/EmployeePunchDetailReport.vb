''' <summary>
''' Date range with optional department, supervisor and employee filters for the punch detail preview.
''' </summary>
Public Class EmployeePunchDetailReport

    ''' <summary>The ReportProcessQueue report that Print previews.</summary>
    Protected ReportName As String = "EmployeePunchDetailReportPrint"

#Region "Form Setup"

    ''' <summary>
    ''' Lists every department by Name, with ID breaking ties between equal names, under a wait
    ''' cursor. Like the other loaders, it clears the box first and closes MDI.DBConn in Finally.
    ''' </summary>
    Private Sub LoadDepartments()
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader

        Try
            Cursor.Current = Cursors.WaitCursor

            cmbDepartment.Items.Clear()

            cmd.Connection = MDI.DBConn

            OpenDBConnection()

            cmd.CommandText = "SELECT ID,Name FROM EmployeeDepartments ORDER BY Name,ID"
            dr = cmd.ExecuteReader

            While dr.Read
                cmbDepartment.Items.Add(New ListItem(dr.Item("ID"), dr.Item("Name")))
            End While

            dr.Close()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try

    End Sub

    ''' <summary>
    ''' Lists employees whose IsSupervisor flag is 1; a NULL flag counts as not a supervisor. The
    ''' InActive flag is not checked here.
    ''' </summary>
    Private Sub LoadSupervisors()
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader

        Try
            Cursor.Current = Cursors.WaitCursor

            cmbSupervisor.Items.Clear()

            cmd.Connection = MDI.DBConn

            OpenDBConnection()

            cmd.CommandText = "SELECT ID,Name FROM LineEmployees WHERE ISNULL(IsSupervisor,0)=1 ORDER BY Name,ID"
            dr = cmd.ExecuteReader

            While dr.Read
                cmbSupervisor.Items.Add(New ListItem(dr.Item("ID"), dr.Item("Name")))
            End While

            dr.Close()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try

    End Sub

    ''' <summary>
    ''' Lists only employees whose InActive flag is 0 or NULL, sorted by name.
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
            CloseDBConnection()
        End Try

    End Sub

    ''' <summary>
    ''' Dates default to today. Each loader opens and closes DBConn itself, so the three loaders run
    ''' one after another on the same connection.
    ''' </summary>
    Private Sub EmployeePunchDetailReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dtStart.Value = Now.Date

        dtEnd.Value = Now.Date

        LoadDepartments()

        LoadSupervisors()

        LoadEmployees()

    End Sub

#End Region

    ''' <summary>
    ''' Filters are checked in a fixed order: department, then supervisor, then employee. Only the
    ''' first missing choice is reported. For example, if Department and Supervisor are both checked
    ''' with nothing picked, only "No Department Selected" appears and no report is built.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' This passes when the box is unchecked or a department is picked. A checked box with
        ' SelectedIndex -1 falls through to the message at the end.
        If chkDepartment.Checked = False Or (chkDepartment.Checked = True And cmbDepartment.SelectedIndex >= 0) Then

            If chkSupervisor.Checked = False Or (chkSupervisor.Checked = True And cmbSupervisor.SelectedIndex >= 0) Then

                ' Same rule as the department and supervisor checks, but written as an early exit.
                ' It keeps the cast on SelectedItem below from meeting Nothing.
                If chkEmployee.Checked = True And cmbEmployee.SelectedIndex < 0 Then
                    MsgBox("No Employee Selected.", MsgBoxStyle.OkOnly, "Required Information")
                    Exit Sub
                End If

                Dim report As New ReportProcessQueue

                ' ReportName is protected, so EmployeeTardeeDataReport can reuse this whole form
                ' and change only which report is previewed.
                report.SetReport_Name(ReportName)

                report.SetReport_Setup(MDI.TimeSystemReportingSetup)

                report.SetReport_CurrentUser(MDI.CURRENTUSER)

                report.SetReport_StartDate(dtStart.Value.Date)

                report.SetReport_EndDate(dtEnd.Value.Date)

                ' Each checked filter sends its ListItem ID as text; an unchecked filter sends 0.
                If chkDepartment.Checked = True Then

                    report.SetReport_DepartmentID(CType(cmbDepartment.SelectedItem, ListItem).ID.ToString)

                Else

                    report.SetReport_DepartmentID(0)

                End If

                If chkSupervisor.Checked = True Then

                    report.SetReport_SupervisorID(CType(cmbSupervisor.SelectedItem, ListItem).ID.ToString)

                Else

                    report.SetReport_SupervisorID(0)

                End If

                If chkEmployee.Checked = True Then

                    report.SetReport_EmployeeID(CType(cmbEmployee.SelectedItem, ListItem).ID.ToString)

                Else

                    report.SetReport_EmployeeID(0)

                End If

                report.SetReport_Preview(True)

                report.SetReport_ReturnObjectType(2)

                report.ProcessReport()

                ' Setting MdiParent before Show keeps the preview inside the same MDI window.
                report.MdiParent = Me.MdiParent
                report.Show()

            Else
                MsgBox("No Supervisor Selected.", MsgBoxStyle.OkOnly, "Required Information")
            End If

        Else
            MsgBox("No Department Selected.", MsgBoxStyle.OkOnly, "Required Information")
        End If

    End Sub

    ''' <summary>
    ''' Disposing closes and frees the form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

End Class
