' Collects optional department and supervisor filters and an active-only flag, then passes them to
' a report queue form that shows a preview. On load, two lookups fill the combo boxes through the
' shared MDI database connection, each opening and closing it around one reader. The print handler
' first checks that every ticked filter has a selection, then sends the chosen IDs or zero.
Imports System.Data.SqlClient
Public Class EmploymentHistoryReport

    Private Sub LoadDepartments()
        Dim cmd As New SqlCommand

        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            cmbDepartment.Items.Clear()
            cmd.Connection = MDI.DBConn

            OpenDBConnection()

            ' Ordering by Name then ID keeps duplicate names in a stable order; each item keeps
            ' its ID beside the shown name so the print handler can read it back.
            cmd.CommandText = "SELECT ID,Name FROM EmployeeDepartments ORDER BY Name,ID"
            Dim reader As SqlDataReader
            reader = cmd.ExecuteReader
            Do While reader.Read
                cmbDepartment.Items.Add(New ListItem(CStr(reader("ID")), CStr(reader("Name"))))
            Loop
            reader.Close()

            Windows.Forms.Cursor.Current = Cursors.Default

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            ' Runs whether or not the query failed, so the shared connection is closed before the
            ' next lookup opens it.
            CloseDBConnection()
        End Try
    End Sub

    Private Sub LoadSupervisors()
        Dim cmd As New SqlCommand

        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            cmbSupervisor.Items.Clear()
            cmd.Connection = MDI.DBConn

            OpenDBConnection()

            ' ISNULL makes a missing IsSupervisor count as 0, so only rows flagged 1 are listed.
            cmd.CommandText = "SELECT ID,Name FROM LineEmployees WHERE ISNULL(IsSupervisor,0)=1 ORDER BY Name,ID"
            Dim reader As SqlDataReader
            reader = cmd.ExecuteReader
            Do While reader.Read
                cmbSupervisor.Items.Add(New ListItem(CStr(reader("ID")), CStr(reader("Name"))))
            Loop
            reader.Close()

            Windows.Forms.Cursor.Current = Cursors.Default

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub EmployeeTimeSheetReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The two lookups run one after the other, each opening and closing the connection itself.
        LoadDepartments()
        LoadSupervisors()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' A ticked filter with nothing selected has SelectedIndex -1; stopping here keeps the
        ' later cast of SelectedItem from running on Nothing.
        If chkDepartment.Checked And cmbDepartment.SelectedIndex < 0 Then
            MsgBox("No Department Selected.", MsgBoxStyle.OkOnly, "Required Information")
            Exit Sub
        End If
        If chkSupervisor.Checked And cmbSupervisor.SelectedIndex < 0 Then
            MsgBox("No Supervisor Selected.", MsgBoxStyle.OkOnly, "Required Information")
            Exit Sub
        End If
        Dim RC As New ReportProcessQueue
        RC.SetReport_Name("EmploymentHistoryReportPrint")
        RC.SetReport_Setup(MDI.TimeSystemReportingSetup)
        RC.SetReport_CurrentUser(MDI.CURRENTUSER)
        If chkDepartment.Checked Then
            RC.SetReport_DepartmentID(CType(cmbDepartment.SelectedItem, ListItem).ID.ToString)
        Else
            ' An unticked filter is sent as "0" in place of an ID.
            RC.SetReport_DepartmentID(CStr(0))
        End If
        If chkSupervisor.Checked Then
            RC.SetReport_SupervisorID(CType(cmbSupervisor.SelectedItem, ListItem).ID.ToString)
        Else
            RC.SetReport_SupervisorID(CStr(0))
        End If
        RC.SetReport_ActiveOnly(chkActiveOnly.Checked)
        RC.SetReport_Preview(True)
        RC.SetReport_ReturnObjectType(ReportProcessQueue.ReportType.Report)
        ' The report is processed before the form is attached to the MDI parent and shown.
        RC.ProcessReport()
        RC.MdiParent = Me.MdiParent
        RC.Show()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

End Class
