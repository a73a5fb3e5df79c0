' Main MDI window of the program. It keeps the database connections, the signed-in user, company
' settings and the reporting setup as public fields, and its menu opens each child screen inside
' itself. On load it locks the menu, starts a five-minute timer and shows the login form as the
' first child. Almost every menu handler asks ValidatePermission with a fixed permission name,
' then either parents and shows the matching form or shows a Permission Denied box; a few report
' items build and run a ReportProcessQueue instead. The timer refreshes CurrentDate and
' CurrentDateTime from the database server's clock, and the Update item runs a ClickOnce update
' check.
Imports System.Data.SqlClient
Imports TimeSystemReportingClass
Imports System.Deployment.Application

Public Class MDI

    'SQL Connections
    Public DBConn As New SqlConnection
    Public DBConn2 As New SqlConnection
    Public DBConn3 As New SqlConnection
    Public DBConn4 As New SqlConnection
    Public DBConn5 As New SqlConnection
    Public DBConn6 As New SqlConnection
    Public DBConn9 As New SqlConnection
    Public DBConn10 As New SqlConnection

    'SQL Connection/Authentication Strings
    Public DBConnectionString As String = ""
    ''' <summary>
    ''' CURRENTUSER is compared as a plain login name by the data export item and is handed to two
    ''' of the queued reports through SetReport_CurrentUser.
    ''' </summary>
    Public CURRENTUSER As String
    Public CURRENTUSERID As String

    'Company Information
    Public COMPANYNAME1 As String
    Public COMPANYADDRESS1 As String
    Public COMPANYADDRESS2 As String
    Public COMPANYCITY As String
    Public COMPANYSTATE As String
    Public COMPANYZIP As String
    Public COMPANYPHONE As String
    Public COMPANYFAX As String
    Public COMPANYEMAIL As String
    Public COMPANYWEBSITE As String
    Public COMPANYEMAILHOST As String
    Public COMPANYEMAILUSER As String
    Public COMPANYEMAILPASSWORD As String

    ''' <summary>
    ''' CurrentDate keeps only the day part of the server clock and CurrentDateTime keeps the full
    ''' value. Both are rewritten on each timer tick that reaches the database; until then they hold
    ''' the Date type's default value.
    ''' </summary>
    Public CurrentDate As Date
    Public CurrentDateTime As Date

    Public MINAPPVERSION As Int64 = 1

    Public NoPhotoAvailableImage As String = ""
    ''' <summary>
    ''' Photo size defaults of 450 by 450, stored as Double so non-whole sizes can be held.
    ''' </summary>
    Public EmployeeImageHeight As Double = 450
    Public EmployeeImageWidth As Double = 450

    Public COMPANYMESSAGE As String = ""
    Public COMPANYMESSAGECOLOR As Int16 = 1

    Public ALLOWMANUALPUNCH As Boolean = False

    'Reporting Setup
    Public TimeSystemReportingSetup As TimeSystemReportingClass.SetupClass


    Public EncryptionKey As String = "YOUR_ENCRYPTION_KEY"

    ''' <summary>
    ''' The three prefixes are each two characters long and all differ from one another.
    ''' </summary>
    Public LoadSheetBCHeader As String = "LS"
    Public ItemSNBCHeader As String = "SN"
    Public EmployeeBadgeBCHeader As String = "EN"

    ''' <summary>
    ''' Both rates start at zero, so any amount multiplied by them before they are set comes out as
    ''' 0.
    ''' </summary>
    Public FUELSURCHARGERATE As Double = 0.0
    Public TAXRATE As Double = 0.0

    Public PackingSlipReportFooter As String = ""
    Public InvoiceReportFooter As String = ""

    ''' <summary>
    ''' The port is held as text, like the address, rather than as a number.
    ''' </summary>
    Public CyrocIP As String = ""
    Public CyrocPort As String = ""

    Public DefaultShippingLabelID As Int64 = 0

    ''' <summary>
    ''' The three parts are kept as strings, which preserves any leading zeros that a numeric type
    ''' would drop.
    ''' </summary>
    Public SSCC_AppIdentifier As String = ""
    Public SSCC_ExensionDigit As String = ""
    Public SSCC_CompanyPrefix As String = ""


    ''' <summary>
    ''' Runs once when the main window loads. It prepares the window and shows the login form before
    ''' anything else can be opened.
    ''' </summary>
    Private Sub MDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With the menu disabled, no menu handler, and so no permission check, can run before the
        ' login form has been dealt with.
        MenuStrip.Enabled = False

        ' 300000 ms is five minutes between server clock reads. The first read happens after one
        ' full interval, not at load.
        tmrCheckDate.Interval = 300000
        tmrCheckDate.Enabled = True

        ' Login2 is referenced by its class name, which uses the VB default form instance. Setting
        ' MdiParent before Show makes it open inside this window rather than as a separate
        ' top-level window.
        Login2.MdiParent = Me
        Login2.Show()
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        ' The check runs synchronously on the UI thread, so the window does not respond while the
        ' deployment server is contacted.
        InstallUpdateSyncWithInfo()
    End Sub

    ''' <summary>
    ''' Checks for a ClickOnce update and, if one exists, installs it and restarts the program. The
    ''' user may decline only when the update is optional.
    ''' </summary>
    Private Sub InstallUpdateSyncWithInfo()
        Dim info As UpdateCheckInfo = Nothing

        ' When the program was not installed through ClickOnce network deployment, the whole
        ' method does nothing and shows no message at all.
        If (ApplicationDeployment.IsNetworkDeployed) Then
            Dim ad As ApplicationDeployment = ApplicationDeployment.CurrentDeployment

            Try
                ' A download failure or a non-ClickOnce deployment leaves through the catches
                ' below after a message. So info is read only after a check that succeeded.
                info = ad.CheckForDetailedUpdate()

            Catch dde As DeploymentDownloadException
                MessageBox.Show("The new version of the application cannot be downloaded at this time. " & ControlChars.Lf & ControlChars.Lf _
                    + "Please check your network connection, or try again later. Error: " + dde.Message)
                Return

            Catch ioe As InvalidOperationException
                MessageBox.Show("This application cannot be updated. It is likely not a ClickOnce application. Error: " + ioe.Message)
                Return
            End Try

            If (info.UpdateAvailable) Then
                Dim doUpdate As Boolean = True

                ' An optional update asks OK/Cancel, and any answer other than OK, including
                ' closing the box, leaves doUpdate False. A required update only informs the user,
                ' so doUpdate stays True and installation always follows.
                If (Not info.IsUpdateRequired) Then
                    Dim dr As DialogResult = MessageBox.Show("An update is available. Would you like to update the application now?", "Update Available", MessageBoxButtons.OKCancel)
                    If Not (DialogResult.OK = dr) Then
                        doUpdate = False
                    End If
                Else
                    ' Display a message that the app MUST reboot. Display the minimum required version.
                    MessageBox.Show("This application has detected a mandatory update from your current " & "version to version " + info.MinimumRequiredVersion.ToString() + ". The application will now install the update and restart.",
                        "Update Available", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                If (doUpdate = True) Then
                    Try
                        ' Update downloads and applies the new version before returning.
                        ' Application.Restart then closes and relaunches the program so the new
                        ' version runs.
                        ad.Update()
                        MessageBox.Show("The application has been upgraded, and will now restart.")
                        Application.Restart()

                    Catch dde As DeploymentDownloadException
                        MessageBox.Show("Cannot install the latest version of the application. " & ControlChars.Lf & ControlChars.Lf _
                        + "Please check your network connection, or try again later.")
                        Return
                    End Try
                End If
            Else
                ' Reached only when the check succeeded and reported nothing newer.
                MessageBox.Show("No update avaliable.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' End stops the process at once, without raising the forms' closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' The About box has no permission check, so any user who can reach the menu can open it.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.MdiParent = Me
        AboutBox.Show()
    End Sub

    Private Sub CompanySetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanySetupToolStripMenuItem.Click
        ' This is the pattern most handlers below follow. ValidatePermission receives the screen's
        ' permission name; on True the default-instance form is parented here, shown, and set to
        ' Normal, so an instance left minimized or maximized comes back as a normal window. On
        ' False only the denial box appears.
        If ValidatePermission("Time System - Company Setup") Then
            CompanySetup.MdiParent = Me
            CompanySetup.Show()
            CompanySetup.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the shared date fields from the database server's clock on each timer interval.
    ''' </summary>
    Private Sub tmrCheckDate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCheckDate.Tick
        ' The timer is paused while the query runs and restarted at the end. This stops a slow
        ' query or an open message box from letting a second tick start on top of this one.
        tmrCheckDate.Enabled = False
        Dim cmd As New SqlCommand
        Try
            ' An empty ConnectionString on DBConn is taken to mean no database is set up yet. In
            ' that case the tick skips the query but still re-arms the timer.
            If Me.DBConn.ConnectionString <> "" Then
                OpenDBConnection10()

                ' GETDATE() reads the SQL Server clock, so every workstation gets the same time.
                ' The query returns one row per Company row and only the first is read; an empty
                ' Company table gives no rows and leads to the error box.
                cmd.CommandText = "SELECT GETDATE() AS CurrentDate FROM Company"
                cmd.Connection = DBConn10
                Dim rdr As SqlDataReader = cmd.ExecuteReader
                If (rdr.HasRows) Then
                    rdr.Read()

                    ' The reader returns Object, which is converted implicitly to Date here.
                    CurrentDate = rdr("CurrentDate")
                    CurrentDateTime = rdr("CurrentDate")
                    ' For example, a server time of 14:35 leaves CurrentDateTime at 14:35 and
                    ' CurrentDate at 00:00 of that same day.
                    CurrentDate = CurrentDate.Date

                    rdr.Close()
                Else
                    MessageBox.Show("Unable to update TIME!", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as an unreachable server, is shown as the full exception text, and
            ' the code then falls through to re-enable the timer.
            MessageBox.Show(ex.ToString)
        Finally
            ' The close helper for DBConn10 runs on every path, whether or not the query
            ' succeeded.
            CloseDBConnection10()
        End Try

        tmrCheckDate.Enabled = True
    End Sub

    Private Sub WorkstationSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkstationSetupToolStripMenuItem.Click
        If ValidatePermission("Time System - Workstation Setup") Then
            WorkstationSetup.MdiParent = Me
            WorkstationSetup.Show()
            WorkstationSetup.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub SwitchUserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchUserToolStripMenuItem.Click
        ' There is no permission check here. Login2's default instance is shown again and reset to
        ' Normal, and this handler leaves the menu enabled.
        Login2.MdiParent = Me
        Login2.Show()
        Login2.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ClockInOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockInOutToolStripMenuItem.Click
        If ValidatePermission("Time System - Clock In/Out") Then
            ClockInOut.MdiParent = Me
            ClockInOut.Show()
            ' This is the only permission-checked screen opened Maximized instead of Normal.
            ClockInOut.WindowState = FormWindowState.Maximized
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub EmployeeEntryEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeEntryEditToolStripMenuItem.Click
        ' The permission strings are compared by ValidatePermission, so editing one here changes
        ' which permission controls the screen.
        If ValidatePermission("Time System - Employee Entry/Edit") Then
            EmployeeEntryEdit.MdiParent = Me
            EmployeeEntryEdit.Show()
            EmployeeEntryEdit.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmployeeDepartmentEntryEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeDepartmentEntryEditToolStripMenuItem.Click
        ' Same check-then-show steps, using the department permission string.
        If ValidatePermission("Time System - Employee Department Entry/Edit") Then
            EmployeeDepartmentEntryEdit.MdiParent = Me
            EmployeeDepartmentEntryEdit.Show()
            EmployeeDepartmentEntryEdit.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmployeeLineEntryEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeLineEntryEditToolStripMenuItem.Click
        ' Same steps, using the line permission string.
        If ValidatePermission("Time System - Employee Line Entry/Edit") Then
            EmployeeLineEntryEdit.MdiParent = Me
            EmployeeLineEntryEdit.Show()
            EmployeeLineEntryEdit.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub TimeApprovalNavigatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeApprovalNavigatorToolStripMenuItem.Click
        ' Same steps for the approval navigator.
        If ValidatePermission("Time System - Time Approval Navigator") Then
            TimeApprovalNavigator.MdiParent = Me
            TimeApprovalNavigator.Show()
            TimeApprovalNavigator.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub


    Private Sub EmployeeTimeSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeTimeSheetToolStripMenuItem.Click
        ' Most time report items pass names that start with "Time System Report - ", while the
        ' setup screens use "Time System - "; that prefix is part of the string checked.
        If ValidatePermission("Time System Report - Employee Time Sheet") Then
            EmployeeTimeSheetReport.MdiParent = Me
            EmployeeTimeSheetReport.Show()
            EmployeeTimeSheetReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmployeePunchDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeePunchDetailToolStripMenuItem.Click
        ' Same steps, using the punch detail report permission.
        If ValidatePermission("Time System Report - Employee Punch Detail") Then
            EmployeePunchDetailReport.MdiParent = Me
            EmployeePunchDetailReport.Show()
            EmployeePunchDetailReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmployeeProductionPayReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeProductionPayReportToolStripMenuItem.Click
        ' This production pay permission also controls the export item further down.
        If ValidatePermission("Time System Report - Employee Production Pay") Then
            EmployeeProductionPayReport.MdiParent = Me
            EmployeeProductionPayReport.Show()
            EmployeeProductionPayReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub QBSyncToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EmployeeTimeOverrideReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeTimeOverrideReportToolStripMenuItem.Click
        ' Same steps, using the time override report permission.
        If ValidatePermission("Time System Report - Time Override") Then
            EmployeeTimeOverrideReport.MdiParent = Me
            EmployeeTimeOverrideReport.Show()
            EmployeeTimeOverrideReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmployeeNoteEntryEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeNoteEntryEditToolStripMenuItem.Click
        ' Same steps, using the note entry permission.
        If ValidatePermission("Time System - Employee Note Entry/Edit") Then
            EmployeeNoteEntryEdit.MdiParent = Me
            EmployeeNoteEntryEdit.Show()
            EmployeeNoteEntryEdit.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub QBSyncToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QBSyncToolStripMenuItem1.Click
        ' Same steps, opening QBSyncNavigator.
        If ValidatePermission("Time System - QB Sync") Then
            QBSyncNavigator.MdiParent = Me
            QBSyncNavigator.Show()
            QBSyncNavigator.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmployeeTardeeDataReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeTardeeDataReportToolStripMenuItem.Click
        ' Same steps for the tardy data report screen.
        If ValidatePermission("Time System Report - Employee Tardy Data") Then
            EmployeeTardeeDataReport.MdiParent = Me
            EmployeeTardeeDataReport.Show()
            EmployeeTardeeDataReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub


    Private Sub EmployeePayListingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeePayListingReportToolStripMenuItem.Click
        ' Each click builds a new ReportProcessQueue instead of reusing a default instance, so
        ' several copies of the report can be open at once. All setters run before ProcessReport,
        ' and only then is the queue parented and shown.
        If ValidatePermission("Time System Report - Employee Pay Listing") Then
            Dim rpt = New ReportProcessQueue

            rpt.SetReport_Name("EmployeeListingReportPrint")
            ' Unlike the two later queued reports, this one is not given CURRENTUSER.
            rpt.SetReport_Setup(TimeSystemReportingSetup)
            rpt.SetReport_Preview(True)
            ' The same return object type, 2, is passed by every queued report in this class.
            rpt.SetReport_ReturnObjectType(2)
            rpt.ProcessReport()
            rpt.MdiParent = Me
            rpt.Show()
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmployeeFMLADetailReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeFMLADetailReportToolStripMenuItem.Click
        ' Same steps, using the FMLA detail report permission.
        If ValidatePermission("Time System Report - Employee FMLA Detail") Then
            EmployeeFMLADetailReport.MdiParent = Me
            EmployeeFMLADetailReport.Show()
            EmployeeFMLADetailReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub


    Private Sub SSNToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EmployeePerfectAttendanceReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeePerfectAttendanceReportToolStripMenuItem.Click
        ' Same steps, using the perfect attendance report permission.
        If ValidatePermission("Time System Report - Employee Perfect Attendance") Then
            EmployeePerfectAttendanceReport.MdiParent = Me
            EmployeePerfectAttendanceReport.Show()
            EmployeePerfectAttendanceReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmploymentHistoryReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmploymentHistoryReportToolStripMenuItem.Click
        ' Same steps, using the employment history report permission.
        If ValidatePermission("Time System Report - Employment History") Then
            EmploymentHistoryReport.MdiParent = Me
            EmploymentHistoryReport.Show()
            EmploymentHistoryReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub LoadBuilderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadBuilderToolStripMenuItem.Click
        ' The shipping and warehouse items pass permission names without any "Time System" prefix.
        If ValidatePermission("Load Builder") Then
            ShipLoadBuilder.MdiParent = Me
            ShipLoadBuilder.Show()
            ShipLoadBuilder.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub LoadNavigatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadNavigatorToolStripMenuItem.Click
        ' Same steps for the load navigator.
        If ValidatePermission("Load Navigator") Then
            ShipLoadNavigator.MdiParent = Me
            ShipLoadNavigator.Show()
            ShipLoadNavigator.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub WarehouseZoneEntryEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WarehouseZoneEntryEditToolStripMenuItem.Click
        ' Same steps for warehouse zone entry.
        If ValidatePermission("Warehouse Zone Entry/Edit") Then
            WarehouseZoneEntryEdit.MdiParent = Me
            WarehouseZoneEntryEdit.Show()
            WarehouseZoneEntryEdit.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub WarehouseZoneNavigatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WarehouseZoneNavigatorToolStripMenuItem.Click
        ' Same steps for the warehouse zone navigator.
        If ValidatePermission("Warehouse Zone Navigator") Then
            WarehouseZoneNavigator.MdiParent = Me
            WarehouseZoneNavigator.Show()
            WarehouseZoneNavigator.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub QBDataExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QBDataExportToolStripMenuItem.Click
        ' Unlike every other item, access here depends on CURRENTUSER matching one of two fixed
        ' login names, not on ValidatePermission. Permission records therefore have no effect on
        ' this item, and it opens QBPayrollDataImport.
        If Me.CURRENTUSER = "jsmith" Or Me.CURRENTUSER = "kjones" Then
            QBPayrollDataImport.MdiParent = Me
            QBPayrollDataImport.Show()
            QBPayrollDataImport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub EmployeeProductionPayKronosExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeProductionPayKronosExportToolStripMenuItem.Click
        ' This reuses the production pay report permission, so anyone allowed that report can also
        ' open this export screen.
        If ValidatePermission("Time System Report - Employee Production Pay") Then
            KronosExportDataReport.MdiParent = Me
            KronosExportDataReport.Show()
            KronosExportDataReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmployeeSSNDecryptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeSSNDecryptToolStripMenuItem.Click
        If ValidatePermission("Decrypt SSN") Then
            ' The wait cursor is set before DecryptSSNTemp and restored after it returns, because
            ' the call runs on the UI thread and the window cannot repaint while it works.
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            DecryptSSNTemp()
            Windows.Forms.Cursor.Current = Cursors.Default
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EmployeeSSNEncryptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeSSNEncryptToolStripMenuItem.Click
        ' This uses the same "Decrypt SSN" permission as the item above, so one permission covers
        ' both items. It calls DecryptSSNTempRemove without a wait cursor.
        If ValidatePermission("Decrypt SSN") Then
            DecryptSSNTempRemove()
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub ShipLoadScanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipLoadScanToolStripMenuItem.Click
        ' Same steps for the load scan screen.
        If ValidatePermission("Ship Load Scan") Then
            ShipLoadScan.MdiParent = Me
            ShipLoadScan.Show()
            ShipLoadScan.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub PackingSlipReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PackingSlipReportToolStripMenuItem.Click
        ' Same steps for the packing slip report.
        If ValidatePermission("Packing Slip Report") Then
            PackingSlipReport.MdiParent = Me
            PackingSlipReport.Show()
            PackingSlipReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub BOLReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOLReportToolStripMenuItem.Click
        ' Same steps for the BOL report.
        If ValidatePermission("BOL Report") Then
            BOLReport.MdiParent = Me
            BOLReport.Show()
            BOLReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub InvoiceReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvoiceReportToolStripMenuItem.Click
        ' Same steps for the invoice report.
        If ValidatePermission("Invoice Report") Then
            InvoiceReport.MdiParent = Me
            InvoiceReport.Show()
            InvoiceReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub TimeDataImportKronosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeDataImportKronosToolStripMenuItem.Click
        ' Same steps for the time data import screen.
        If ValidatePermission("Time Data Import - Kronos") Then
            TimeImportFromKronos.MdiParent = Me
            TimeImportFromKronos.Show()
            TimeImportFromKronos.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub Nebraska850ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ValidatePermission("EDI Import") Then
            EDIProcessor.MdiParent = Me
            EDIProcessor.Show()
            EDIProcessor.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub SNNotAssignedToLoadReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SNNotAssignedToLoadReportToolStripMenuItem.Click
        ' A new queue is built per click, as in the pay listing report, but this one also receives
        ' CURRENTUSER before ProcessReport runs.
        If ValidatePermission("Report - SN Not Assigned to Load") Then
            Dim rpt = New ReportProcessQueue

            rpt.SetReport_Name("SNNotAssignedToLoadReportPrint")
            rpt.SetReport_Setup(Me.TimeSystemReportingSetup)
            rpt.SetReport_CurrentUser(CURRENTUSER)
            rpt.SetReport_Preview(True)
            rpt.SetReport_ReturnObjectType(2)
            rpt.ProcessReport()
            rpt.MdiParent = Me
            rpt.Show()
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub LoadCarrierPlantMismatchReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCarrierPlantMismatchReportToolStripMenuItem.Click
        If ValidatePermission("Report - Load Carrier/Plant Mismatch") Then
            'LoadCarrierPlantMisMatchReportPrint
            Dim rpt = New ReportProcessQueue

            ' The setup steps and their order match the report above; only the report name and
            ' permission string differ.
            rpt.SetReport_Name("LoadCarrierPlantMisMatchReportPrint")
            rpt.SetReport_Setup(Me.TimeSystemReportingSetup)
            rpt.SetReport_CurrentUser(CURRENTUSER)
            rpt.SetReport_Preview(True)
            rpt.SetReport_ReturnObjectType(2)
            rpt.ProcessReport()
            rpt.MdiParent = Me
            rpt.Show()
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub LineProductionDetailReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineProductionDetailReportToolStripMenuItem1.Click
        ' Same steps for the line production detail report.
        If ValidatePermission("Time System Report - Line Production Detail") Then
            LineProductionDetailReport.MdiParent = Me
            LineProductionDetailReport.Show()
            LineProductionDetailReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub LineProductionCostsReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineProductionCostsReportToolStripMenuItem.Click
        ' This report's permission string starts with "Report - " rather than "Time System Report
        ' - ".
        If ValidatePermission("Report - Line Production Costs") Then
            LineProductionReport.MdiParent = Me
            LineProductionReport.Show()
            LineProductionReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub ImportLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportLogToolStripMenuItem.Click
        ' Same steps for the import log report.
        If ValidatePermission("EDI Import Log") Then
            EDIImportLogReport.MdiParent = Me
            EDIImportLogReport.Show()
            EDIImportLogReport.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub CyrocExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CyrocExportToolStripMenuItem.Click
        ' This permission also controls the TCP test item below.
        If ValidatePermission("Time System - Cyroc Export") Then
            CyrocSyncNavigator.MdiParent = Me
            CyrocSyncNavigator.Show()
            CyrocSyncNavigator.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EDIImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDIImportToolStripMenuItem.Click
        ' The "EDI Import" permission is shared by this item and the navigator item below.
        If ValidatePermission("EDI Import") Then
            EDIProcessor.MdiParent = Me
            EDIProcessor.Show()
            EDIProcessor.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EDINavigatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDINavigatorToolStripMenuItem.Click
        ' The navigator is controlled by the import permission, so it opens for exactly the users
        ' who can open EDIProcessor.
        If ValidatePermission("EDI Import") Then
            EDINavigator.MdiParent = Me
            EDINavigator.Show()
            EDINavigator.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub CyrocTCPTestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CyrocTCPTestToolStripMenuItem.Click
        ' This reuses the export permission, so the test screen is available to whoever may run
        ' the export.
        If ValidatePermission("Time System - Cyroc Export") Then
            CyrocTest.MdiParent = Me
            CyrocTest.Show()
            CyrocTest.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub EDIPartnerFileEntryEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDIPartnerFileEntryEditToolStripMenuItem.Click
        ' Same steps for the partner entry screen.
        If ValidatePermission("EDI Partner Entry/Edit") Then
            EDIPartnerEntryEdit.MdiParent = Me
            EDIPartnerEntryEdit.Show()
            EDIPartnerEntryEdit.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub SalesCommissionNavigatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesCommissionNavigatorToolStripMenuItem.Click
        ' Same steps, opening SalesCommNavigator.
        If ValidatePermission("Sales Commission Navigator") Then
            SalesCommNavigator.MdiParent = Me
            SalesCommNavigator.Show()
            SalesCommNavigator.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub PrintLabelsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintLabelsToolStripMenuItem.Click
        ' Same steps for label printing, using the shipping labels permission.
        If ValidatePermission("Time System - Print Shipping Labels") Then
            PrintLabels.MdiParent = Me
            PrintLabels.Show()
            PrintLabels.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Class
