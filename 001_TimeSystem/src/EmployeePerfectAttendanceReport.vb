' Collects a date range and optional department and supervisor filters, then hands them to a
' ReportProcessQueue that builds a preview. On load, both dates default to today and the two combo
' boxes are filled from the database as ID and name pairs. Print first checks that each ticked
' filter has a selection. It then sets the report name, setup, user, dates and filter IDs, sending
' 0 for any filter left off. Finally it processes the queue and shows it under this form's MDI
' parent. Each loader uses the shared MDI connection and closes it in Finally, even after an
' error.
Imports System.Data.SqlClient

Public Class EmployeePerfectAttendanceReport

    Private Sub LoadDepartments()
        Dim dbCmd As New SqlCommand, dbReader As SqlDataReader

        Try
            Cursor.Current = Cursors.WaitCursor
            ' Clearing first keeps a repeated load from duplicating entries.
            cmbDepartment.Items.Clear()

            dbCmd.Connection = MDI.DBConn
            OpenDBConnection()
            ' Sorting by Name then ID gives a stable order when two departments share a name.
            dbCmd.CommandText = "SELECT ID,Name FROM EmployeeDepartments ORDER BY Name,ID"

            dbReader = dbCmd.ExecuteReader
            While dbReader.Read
                cmbDepartment.Items.Add(New ListItem(dbReader.Item("ID"), dbReader.Item("Name")))
            End While
            dbReader.Close()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try

    End Sub

    Private Sub LoadSupervisors()
        Dim dbCmd As New SqlCommand, dbReader As SqlDataReader

        Try
            Cursor.Current = Cursors.WaitCursor
            cmbSupervisor.Items.Clear()

            dbCmd.Connection = MDI.DBConn
            OpenDBConnection()
            ' ISNULL counts a null IsSupervisor as 0, so those employees are not listed.
            dbCmd.CommandText = "SELECT ID,Name FROM LineEmployees WHERE ISNULL(IsSupervisor,0)=1 ORDER BY Name,ID"

            dbReader = dbCmd.ExecuteReader
            While dbReader.Read
                cmbSupervisor.Items.Add(New ListItem(dbReader.Item("ID"), dbReader.Item("Name")))
            End While
            dbReader.Close()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try

    End Sub

    Private Sub EmployeeTimeSheetReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With both dates on today, an untouched form covers a single day.
        dtStart.Value = Now.Date
        dtEnd.Value = Now.Date

        LoadDepartments()
        LoadSupervisors()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' A ticked filter with no selection stops here, before any report object is created.
        If chkDepartment.Checked And cmbDepartment.SelectedIndex < 0 Then
            MsgBox("No Department Selected.", MsgBoxStyle.OkOnly, "Required Information")
            Exit Sub
        End If
        If chkSupervisor.Checked And cmbSupervisor.SelectedIndex < 0 Then
            MsgBox("No Supervisor Selected.", MsgBoxStyle.OkOnly, "Required Information")
            Exit Sub
        End If
        'Process the report
        Dim oTR As New ReportProcessQueue
        oTR.SetReport_Name("EmployeePerfectAttendanceReportPrint")
        oTR.SetReport_Setup(MDI.TimeSystemReportingSetup)
        oTR.SetReport_CurrentUser(MDI.CURRENTUSER)

        oTR.SetReport_StartDate(dtStart.Value.Date)
        oTR.SetReport_EndDate(dtEnd.Value.Date)

        If chkDepartment.Checked Then
            oTR.SetReport_DepartmentID(DirectCast(cmbDepartment.SelectedItem, ListItem).ID.ToString)
        Else
            oTR.SetReport_DepartmentID(0)
        End If

        If chkSupervisor.Checked Then
            oTR.SetReport_SupervisorID(DirectCast(cmbSupervisor.SelectedItem, ListItem).ID.ToString)
        Else
            oTR.SetReport_SupervisorID(0)
        End If

        oTR.SetReport_Preview(True)

        oTR.SetReport_ReturnObjectType(2)
        oTR.ProcessReport()

        ' The report is processed before it is shown and opens as a sibling window under the same
        ' MDI parent.
        oTR.MdiParent = Me.MdiParent
        oTR.Show()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
End Class
