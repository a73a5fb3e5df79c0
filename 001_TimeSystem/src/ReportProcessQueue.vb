''' <summary>
''' Runs one report of TimeSystemReportingClass.Reporting. The SetReport_ setters keep the values,
''' ProcessReport calls the Reporting function whose name was set and shows a returned report
''' document in the viewer on this form. With ReturnObjectType 0 and Preview False the function
''' prints the report itself.
''' </summary>
Public Class ReportProcessQueue

    ''' <summary>
    ''' Report = 2, the report document shown on this form.
    ''' </summary>
    Public Enum ReportType
        Report = 2
    End Enum

    ''' <summary>
    ''' PrintToWindow = 2, the report document shown on this form.
    ''' </summary>
    Public Enum enumReportOutputMethod
        PrintToWindow = 2
    End Enum

    ''' <summary>
    ''' Matched against the Case strings in ProcessReport; while it is empty or matches none of
    ''' them, ProcessReport calls nothing and leaves the viewer as it is.
    ''' </summary>
    Private mReportName As String = ""
    ''' <summary>
    ''' Passed first to every Reporting function; it stays Nothing until SetReport_Setup is called.
    ''' </summary>
    Private mSetup As SetupClass
    ''' <summary>
    ''' Passed to the production pay, line production detail and tardee reports. For the production
    ''' pay ones it should be the user whose tmpProductionPay rows BuildProductionPayData refilled,
    ''' because those rows are kept per UserName.
    ''' </summary>
    Private mCurrentUser As String = ""
    Private mPreview As Boolean
    ''' <summary>
    ''' Integer and Boolean fields default to 0 and False, so a caller that sets neither this nor
    ''' mPreview gets the case in which the function prints the report itself.
    ''' </summary>
    Private mReturnObjectType As Integer
    ''' <summary>
    ''' Unset dates stay at Date's default, midnight of 1 January of year 1, and are passed that way
    ''' to the date-range reports.
    ''' </summary>
    Private mStartDate As Date
    Private mEndDate As Date
    ''' <summary>
    ''' The three filter IDs default to the text "0" and are passed as strings to every report that
    ''' filters by supervisor, department or employee.
    ''' </summary>
    Private mDepartmentID As String = "0"
    Private mSupervisorID As String = "0"
    Private mEmployeeID As String = "0"
    Private mDepartmentName As String = ""
    ''' <summary>
    ''' Shipment, invoice and load IDs default to empty strings; the BOL and packing slip use
    ''' mShipmentID, the invoice uses mInvoiceID and the two load sheets use mLoadID.
    ''' </summary>
    Private mShipmentID As String = ""
    Private mInvoiceID As String = ""
    ''' <summary>
    ''' Used by both InvoiceReportPrint and PackingSlipReportPrint.
    ''' </summary>
    Private mReportFooter As String = ""
    Private mShowInvoiceTotal As Boolean
    Private mShowApprovedOnly As Boolean
    Private mActiveOnly As Boolean
    ''' <summary>
    ''' Copies count, used only by PackingSlipReportPrint; it is 1 unless SetReport_PrintQty changes
    ''' it.
    ''' </summary>
    Private mPrintQty As Short = 1
    Private mLoadID As String = ""

    ''' <summary>
    ''' Each setter only stores its value, so they may be called in any order before ProcessReport.
    ''' The name must be spelled exactly as in its Case, for example LineProcuctionReportPrint.
    ''' </summary>
    Public Sub SetReport_Name(ByVal ReportName As String)
        mReportName = ReportName
    End Sub

    Public Sub SetReport_Setup(ByVal Setup As SetupClass)
        mSetup = Setup
    End Sub

    Public Sub SetReport_CurrentUser(ByVal CurrentUser As String)
        mCurrentUser = CurrentUser
    End Sub

    Public Sub SetReport_Preview(ByVal Preview As Boolean)
        mPreview = Preview
    End Sub

    Public Sub SetReport_ReturnObjectType(ByVal ReturnObjectType As Integer)
        mReturnObjectType = ReturnObjectType
    End Sub

    Public Sub SetReport_StartDate(ByVal StartDate As Date)
        mStartDate = StartDate
    End Sub

    Public Sub SetReport_EndDate(ByVal EndDate As Date)
        mEndDate = EndDate
    End Sub

    Public Sub SetReport_DepartmentID(ByVal DepartmentID As String)
        mDepartmentID = DepartmentID
    End Sub

    Public Sub SetReport_SupervisorID(ByVal SupervisorID As String)
        mSupervisorID = SupervisorID
    End Sub

    Public Sub SetReport_EmployeeID(ByVal EmployeeID As String)
        mEmployeeID = EmployeeID
    End Sub

    Public Sub SetReport_DepartmentName(ByVal DepartmentName As String)
        mDepartmentName = DepartmentName
    End Sub

    Public Sub SetReport_ShipmentID(ByVal ShipmentID As String)
        mShipmentID = ShipmentID
    End Sub

    Public Sub SetReport_InvoiceID(ByVal InvoiceID As String)
        mInvoiceID = InvoiceID
    End Sub

    Public Sub SetReport_ReportFooter(ByVal ReportFooter As String)
        mReportFooter = ReportFooter
    End Sub

    Public Sub SetReport_ShowInvoiceTotal(ByVal ShowInvoiceTotal As Boolean)
        mShowInvoiceTotal = ShowInvoiceTotal
    End Sub

    Public Sub SetReport_ShowApprovedOnly(ByVal ShowApprovedOnly As Boolean)
        mShowApprovedOnly = ShowApprovedOnly
    End Sub

    Public Sub SetReport_ActiveOnly(ByVal ActiveOnly As Boolean)
        mActiveOnly = ActiveOnly
    End Sub

    Public Sub SetReport_PrintQty(ByVal PrintQty As Short)
        mPrintQty = PrintQty
    End Sub

    Public Sub SetReport_LoadID(ByVal LoadID As String)
        mLoadID = LoadID
    End Sub

    ''' <summary>
    ''' Calls the Reporting function named by SetReport_Name with the kept values, in that
    ''' function's parameter order. A report document that comes back is shown in the viewer.
    ''' </summary>
    Public Sub ProcessReport()
        Dim Result As Object = Nothing

        ' Argument order follows each function rather than a common pattern:
        ' EDIImportLogReportPrint and LineProcuctionReportPrint take the dates before
        ' mReturnObjectType, and EmployeeTardeeReportPrint takes mCurrentUser after the ID
        ' filters.
        Select Case mReportName
            Case "BOLReportPrint"
                ' mShowInvoiceTotal reaches only this report.
                Result = Reporting.BOLReportPrint(mSetup, mReturnObjectType, mShipmentID, mShowInvoiceTotal, mPreview)
            Case "EDIImportLogReportPrint"
                Result = Reporting.EDIImportLogReportPrint(mSetup, mStartDate, mEndDate, mReturnObjectType, mPreview)
            Case "EmployeeFMLADetailReportPrint"
                Result = Reporting.EmployeeFMLADetailReportPrint(mSetup, mReturnObjectType, mEmployeeID, mStartDate, mEndDate, mPreview)
            Case "EmployeeListingReportPrint"
                Result = Reporting.EmployeeListingReportPrint(mSetup, mReturnObjectType, mPreview)
            Case "EmployeePerfectAttendanceReportPrint"
                Result = Reporting.EmployeePerfectAttendanceReportPrint(mSetup, mReturnObjectType, mStartDate, mEndDate, mSupervisorID, mDepartmentID, mPreview)
            Case "EmployeeProductionPayKronosKronosDataReportPrint"
                ' The two Kronos variants get the user and date range only, while the plain
                ' production pay report, its _KronosData form and the summary also get the three
                ' filter IDs.
                Result = Reporting.EmployeeProductionPayKronosKronosDataReportPrint(mSetup, mReturnObjectType, mCurrentUser, mStartDate, mEndDate, mPreview)
            Case "EmployeeProductionPayKronosReportPrint"
                Result = Reporting.EmployeeProductionPayKronosReportPrint(mSetup, mReturnObjectType, mCurrentUser, mStartDate, mEndDate, mPreview)
            Case "EmployeeProductionPayReportPrint"
                Result = Reporting.EmployeeProductionPayReportPrint(mSetup, mReturnObjectType, mCurrentUser, mStartDate, mEndDate, mSupervisorID, mDepartmentID, mEmployeeID, mPreview)
            Case "EmployeeProductionPayReportPrint_KronosData"
                Result = Reporting.EmployeeProductionPayReportPrint_KronosData(mSetup, mReturnObjectType, mCurrentUser, mStartDate, mEndDate, mSupervisorID, mDepartmentID, mEmployeeID, mPreview)
            Case "EmployeeProductionPaySummaryReportPrint"
                Result = Reporting.EmployeeProductionPaySummaryReportPrint(mSetup, mReturnObjectType, mCurrentUser, mStartDate, mEndDate, mSupervisorID, mDepartmentID, mEmployeeID, mPreview)
            Case "EmployeePunchDetailReportPrint"
                Result = Reporting.EmployeePunchDetailReportPrint(mSetup, mReturnObjectType, mStartDate, mEndDate, mSupervisorID, mDepartmentID, mEmployeeID, mPreview)
            Case "EmployeeTardeeReportPrint"
                Result = Reporting.EmployeeTardeeReportPrint(mSetup, mReturnObjectType, mStartDate, mEndDate, mSupervisorID, mDepartmentID, mEmployeeID, mCurrentUser, mPreview)
            Case "EmployeeTimeOverrideReportPrint"
                Result = Reporting.EmployeeTimeOverrideReportPrint(mSetup, mReturnObjectType, mStartDate, mEndDate, mPreview)
            Case "EmployeeTimeSheetReportPrint"
                ' mShowApprovedOnly is read only here.
                Result = Reporting.EmployeeTimeSheetReportPrint(mSetup, mReturnObjectType, mStartDate, mEndDate, mSupervisorID, mDepartmentID, mEmployeeID, mShowApprovedOnly, mPreview)
            Case "EmploymentHistoryReportPrint"
                ' mActiveOnly is read only here.
                Result = Reporting.EmploymentHistoryReportPrint(mSetup, mReturnObjectType, mSupervisorID, mDepartmentID, mActiveOnly, mPreview)
            Case "InvoiceReportPrint"
                Result = Reporting.InvoiceReportPrint(mSetup, mReturnObjectType, mInvoiceID, mReportFooter, mPreview)
            Case "LineProcuctionReportPrint"
                Result = Reporting.LineProcuctionReportPrint(mSetup, mStartDate, mEndDate, mReturnObjectType, mPreview)
            Case "LineProductionDetailReportPrint"
                ' The only report given mDepartmentName as well as mDepartmentID.
                Result = Reporting.LineProductionDetailReportPrint(mSetup, mReturnObjectType, mStartDate, mEndDate, mCurrentUser, mDepartmentID, mDepartmentName, mPreview)
            Case "LoadCarrierPlantMisMatchReportPrint"
                Result = Reporting.LoadCarrierPlantMisMatchReportPrint(mSetup, mReturnObjectType, mPreview)
            Case "LoadSheetReportPrint"
                Result = Reporting.LoadSheetReportPrint(mSetup, mReturnObjectType, mLoadID, mPreview)
            Case "LoadSheetWithSNReportPrint"
                Result = Reporting.LoadSheetWithSNReportPrint(mSetup, mReturnObjectType, mLoadID, mPreview)
            Case "PackingSlipReportPrint"
                Result = Reporting.PackingSlipReportPrint(mSetup, mReturnObjectType, mShipmentID, mReportFooter, mPrintQty, mPreview)
            Case "SNNotAssignedToLoadReportPrint"
                Result = Reporting.SNNotAssignedToLoadReportPrint(mSetup, mReturnObjectType, mPreview)
        End Select

        ' A TypeOf test on Nothing is False, so an unmatched name or a call returning anything but
        ' a ReportDocument leaves the viewer's source unchanged.
        If TypeOf Result Is CrystalDecisions.CrystalReports.Engine.ReportDocument Then
            CrystalReportViewer1.ReportSource = Result
        End If
    End Sub

End Class
