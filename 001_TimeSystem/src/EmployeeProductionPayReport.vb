' Collects a date range and optional department, supervisor and employee filters, then opens a pay
' report for them. On load, the form fills each filter combo box with ID/name pairs, using the
' shared MDI.DBConn connection. Each loader opens that connection and closes it in its Finally
' block. Printing checks the filters and first rebuilds the production pay data for the range. It
' then sets up a ReportProcessQueue and shows it as a child window of this form's MDI parent.
Imports System.Data.SqlClient
Public Class EmployeeProductionPayReport

    ''' <summary>
    ''' Each department becomes a ListItem holding its ID and name, so the print handler can read
    ''' the ID back from the selected item.
    ''' </summary>
    Private Sub LoadDepartments()
        Dim cmd As New SqlCommand
        Dim rst As SqlDataReader
        Try
            Cursor.Current = Cursors.WaitCursor
            Me.cmbDepartment.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            ' Sorting by Name and then ID keeps departments with the same name in a fixed order.
            cmd.CommandText = "SELECT ID,Name FROM EmployeeDepartments ORDER BY Name,ID"
            rst = cmd.ExecuteReader
            While rst.Read
                Me.cmbDepartment.Items.Add(New ListItem(rst!ID, rst!Name))
            End While
            rst.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub
    Private Sub LoadSupervisors()
        Dim cmd As New SqlCommand
        Dim rst As SqlDataReader
        Try
            Cursor.Current = Cursors.WaitCursor
            Me.cmbSupervisor.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            ' ISNULL maps a NULL IsSupervisor to 0, so only rows explicitly set to 1 are listed as
            ' supervisors.
            cmd.CommandText = "SELECT ID,Name FROM LineEmployees WHERE ISNULL(IsSupervisor,0)=1 ORDER BY Name,ID"
            rst = cmd.ExecuteReader
            While rst.Read
                Me.cmbSupervisor.Items.Add(New ListItem(rst!ID, rst!Name))
            End While
            rst.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub
    Private Sub LoadEmployees()
        Dim cmd As New SqlCommand
        Dim rst As SqlDataReader
        Try
            Me.cmbEmployee.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            ' A NULL InActive counts as active here, so employees with no flag set still appear in
            ' the list.
            cmd.CommandText = "SELECT ID,Name FROM LineEmployees WHERE ISNULL(InActive,0)=0 ORDER BY Name"
            rst = cmd.ExecuteReader
            While rst.Read
                Me.cmbEmployee.Items.Add(New ListItem(rst!ID, rst!Name))
            End While
            rst.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub
    ''' <summary>
    ''' Both dates start at today's date, so printing without changing them covers a single day.
    ''' </summary>
    Private Sub EmployeeTimeSheetReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.dtStart.Value = Now.Date
        Me.dtEnd.Value = Now.Date

        LoadDepartments()
        LoadSupervisors()
        LoadEmployees()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The filters are checked in a fixed order: department, then supervisor, then employee. A
        ' checked filter needs a selection. With department and supervisor both checked but empty,
        ' only "No Department Selected." is shown.
        If Not Me.chkDepartment.Checked Or (Me.chkDepartment.Checked And Me.cmbDepartment.SelectedIndex >= 0) Then
            If Not Me.chkSupervisor.Checked Or (Me.chkSupervisor.Checked And Me.cmbSupervisor.SelectedIndex >= 0) Then

                If Me.chkEmployee.Checked And Me.cmbEmployee.SelectedIndex < 0 Then
                    MsgBox("No Employee Selected.", MsgBoxStyle.OkOnly, "Required Information")
                    Exit Sub
                End If

                ' The pay data is rebuilt first, so the report uses current calculations.
                BuildProductionPayData(Me.dtStart.Value.Date, Me.dtEnd.Value.Date)

                ' The Kronos checkbox picks between two report families. Only the non-Kronos
                ' branch looks at chkSummary to choose the detail or summary layout.
                If Not chkUseKronosData.Checked Then
                    Dim RPT As New ReportProcessQueue
                    If Not Me.chkSummary.Checked Then
                        RPT.SetReport_Name("EmployeeProductionPayReportPrint")
                    Else
                        RPT.SetReport_Name("EmployeeProductionPaySummaryReportPrint")
                    End If

                    RPT.SetReport_Setup(MDI.TimeSystemReportingSetup)
                    RPT.SetReport_CurrentUser(MDI.CURRENTUSER)


                    RPT.SetReport_StartDate(Me.dtStart.Value.Date)
                    RPT.SetReport_EndDate(Me.dtEnd.Value.Date)
                    ' A filter that is unchecked passes 0 instead of a selected ID. A checked one
                    ' passes the ID of the ListItem chosen in its combo box.
                    If chkDepartment.Checked Then
                        RPT.SetReport_DepartmentID(DirectCast(Me.cmbDepartment.SelectedItem, ListItem).ID.ToString)
                    Else
                        RPT.SetReport_DepartmentID(0)
                    End If
                    If chkSupervisor.Checked Then
                        RPT.SetReport_SupervisorID(DirectCast(Me.cmbSupervisor.SelectedItem, ListItem).ID.ToString)
                    Else
                        RPT.SetReport_SupervisorID(0)
                    End If
                    If chkEmployee.Checked Then
                        RPT.SetReport_EmployeeID(DirectCast(cmbEmployee.SelectedItem, ListItem).ID.ToString)
                    Else
                        RPT.SetReport_EmployeeID(0)
                    End If

                    RPT.SetReport_Preview(True)
                    RPT.SetReport_ReturnObjectType(2)
                    ' The report is processed before it is given an MDI parent and shown.
                    RPT.ProcessReport()
                    RPT.MdiParent = Me.MdiParent
                    RPT.Show()
                Else
                    Dim RPT As New ReportProcessQueue
                    ' This branch always uses the single Kronos report name, whatever the Summary
                    ' checkbox says.
                    RPT.SetReport_Name("EmployeeProductionPayReportPrint_KronosData")
                    RPT.SetReport_Setup(MDI.TimeSystemReportingSetup)
                    RPT.SetReport_CurrentUser(MDI.CURRENTUSER)


                    RPT.SetReport_StartDate(Me.dtStart.Value.Date)
                    RPT.SetReport_EndDate(Me.dtEnd.Value.Date)
                    If chkDepartment.Checked Then
                        RPT.SetReport_DepartmentID(DirectCast(Me.cmbDepartment.SelectedItem, ListItem).ID.ToString)
                    Else
                        RPT.SetReport_DepartmentID(0)
                    End If
                    If chkSupervisor.Checked Then
                        RPT.SetReport_SupervisorID(DirectCast(Me.cmbSupervisor.SelectedItem, ListItem).ID.ToString)
                    Else
                        RPT.SetReport_SupervisorID(0)
                    End If
                    If chkEmployee.Checked Then
                        RPT.SetReport_EmployeeID(DirectCast(cmbEmployee.SelectedItem, ListItem).ID.ToString)
                    Else
                        RPT.SetReport_EmployeeID(0)
                    End If

                    RPT.SetReport_Preview(True)
                    RPT.SetReport_ReturnObjectType(2)
                    RPT.ProcessReport()
                    RPT.MdiParent = Me.MdiParent
                    RPT.Show()
                End If
            Else
                MsgBox("No Supervisor Selected.", MsgBoxStyle.OkOnly, "Required Information")
            End If
        Else
            MsgBox("No Department Selected.", MsgBoxStyle.OkOnly, "Required Information")
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes its window.
        Me.Dispose()
    End Sub
End Class
