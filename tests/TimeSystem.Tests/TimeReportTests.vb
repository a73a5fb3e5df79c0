Imports TimeSystem.My.MyProject

''' <summary>
''' The time and pay reports: each screen run from the Reports menu on time data made here, its
''' preview (a ReportProcessQueue whose viewer shows the report's rows as text), its filters and
''' its "No ... Selected." messages.
''' </summary>
Public Class TimeReportTests

    ' Department and supervisor IDs are crossed (Al: Sewing/Tom, Bo: Cutting/Sue), so a report that
    ' swapped the department and supervisor filters would show the other employee.
    Private Const AlID = 3, BoID = 4

    ''' <summary>
    ''' Seeds two departments, two lines, one plant, five employees (two supervisors, two production
    ''' workers, one inactive), two point items and five time rows. Rows get their IDs in insert
    ''' order: Sue 1, Tom 2, Al 3, Bo 4, Cy 5; Sewing and Line A are 1; the Tardy point is 1 and
    ''' FMLA Leave is 2. AlID, BoID and the DayPointID values depend on that order. The string LogIn
    ''' returns is handed to Sql for every statement and returned so tests can add rows and query
    ''' afterwards.
    ''' </summary>
    Private Function Seed() As String
        ' The ten names match the report screens that the tests below open; the rest of the file
        ' uses the returned string only as Sql's first argument.
        Dim cs = LogIn("Time System Report - Employee Time Sheet", "Time System Report - Employee Punch Detail",
                       "Time System Report - Employee Production Pay", "Time System Report - Time Override",
                       "Time System Report - Employee Tardy Data", "Time System Report - Employee Pay Listing",
                       "Time System Report - Employee FMLA Detail", "Time System Report - Employee Perfect Attendance",
                       "Time System Report - Employment History", "Time System Report - Line Production Detail")
        ' Time rows, with TotalTime in minutes: Al on the 4th is approved and overridden; Al on
        ' the 5th is unapproved; Bo on the 4th is approved with the Tardy point; Bo on the 5th is
        ' approved with 0 minutes and the FMLA point. Al's 1 April row lies outside the period
        ' Print sets, so it must never show up in a preview.
        For Each statement In {
            "INSERT INTO EmployeeDepartments (Name) VALUES ('Sewing')",
            "INSERT INTO EmployeeDepartments (Name) VALUES ('Cutting')",
            "INSERT INTO Lines (Name) VALUES ('Line A')",
            "INSERT INTO Lines (Name) VALUES ('Line B')",
            "INSERT INTO Plants (Name) VALUES ('Plant 1')",
            "INSERT INTO LineEmployees (Name, LineID, PlantID, IsSupervisor, InActive) VALUES ('Sue Boss', 1, 1, 1, 0)",
            "INSERT INTO LineEmployees (Name, LineID, PlantID, IsSupervisor, InActive) VALUES ('Tom Chief', 2, 1, 1, 0)",
            "INSERT INTO LineEmployees (Name, JobTitle, DepartmentID, LineID, SupervisorID, PlantID, InActive, BaseRatePerHour, ProductionPayPercent, ProductionEmployee) VALUES ('Al Able', 'Sewer', 1, 1, 2, 1, 0, 10, 0.5, 1)",
            "INSERT INTO LineEmployees (Name, JobTitle, DepartmentID, LineID, SupervisorID, PlantID, InActive, BaseRatePerHour, ProductionPayPercent, ProductionEmployee) VALUES ('Bo Baker', 'Cutter', 2, 2, 1, 1, 0, 12, 1, 1)",
            "INSERT INTO LineEmployees (Name, DepartmentID, SupervisorID, InActive) VALUES ('Cy Gone', 1, 2, 1)",
            "INSERT INTO PointItems (Name, Tardy, FMLA) VALUES ('Tardy', 1, 0)",
            "INSERT INTO PointItems (Name, Tardy, FMLA) VALUES ('FMLA Leave', 0, 1)",
            "INSERT INTO TimeSystemData (EmployeeID, PunchDate, TimeIn, TimeOut, TotalTime, Approved, TimeOverride, OverrideBy, OverrideNote) VALUES (3, '2024-03-04', '2024-03-04 07:00', '2024-03-04 15:30', 480, 1, 1, 'jsmith', 'forgot to punch')",
            "INSERT INTO TimeSystemData (EmployeeID, PunchDate, TimeIn, TimeOut, TotalTime, Approved) VALUES (3, '2024-03-05', '2024-03-05 07:00', '2024-03-05 15:00', 480, 0)",
            "INSERT INTO TimeSystemData (EmployeeID, PunchDate, TimeIn, TimeOut, TotalTime, DayPointID, Approved) VALUES (4, '2024-03-04', '2024-03-04 07:30', '2024-03-04 14:30', 420, 1, 1)",
            "INSERT INTO TimeSystemData (EmployeeID, PunchDate, TotalTime, DayPointID, Approved) VALUES (4, '2024-03-05', 0, 2, 1)",
            "INSERT INTO TimeSystemData (EmployeeID, PunchDate, TimeIn, TimeOut, TotalTime, Approved) VALUES (3, '2024-04-01', '2024-04-01 07:00', '2024-04-01 15:00', 480, 1)"}
            ' Statements run in array order, which is what fixes the IDs that the later rows and
            ' the constants refer to.
            Sql(cs, statement)
        Next
        Return cs
    End Function

    ''' <summary>Sets the screen's period to 4-5 March 2024 (the seeded days) and prints.</summary>
    Private Sub Print(ByVal dtStart As DateTimePicker, ByVal dtEnd As DateTimePicker, ByVal btnPrint As Button)
        ' Both ends are set before the click so the run covers exactly the seeded 4th and 5th and
        ' leaves out every April row.
        dtStart.Value = New Date(2024, 3, 4)
        dtEnd.Value = New Date(2024, 3, 5)
        btnPrint.PerformClick()
    End Sub

    ''' <summary>
    ''' Checks the filter box first, then selects the entry whose text equals name.
    ''' </summary>
    Private Sub Pick(ByVal check As CheckBox, ByVal list As ComboBox, ByVal name As String)
        check.Checked = True
        ' Items are compared by ToString, so this works whatever objects the combo holds; a name
        ' that is not in the list gives IndexOf -1, which leaves the combo with no selection.
        list.SelectedIndex = list.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToList().IndexOf(name)
    End Sub

    ''' <summary>The text of the one report window opened (shown in the main window), which it then closes.</summary>
    Private Function Preview() As String
        ' Assigned inside the OnUi callback; Preview returns whatever value it holds once OnUi has
        ' come back.
        Dim text As String = Nothing
        OnUi(Sub()
                 ' Assert.Single fails when no report window or more than one is open. So every
                 ' print must be followed by Preview, which disposes the window, before the next
                 ' print.
                 Dim report = Assert.Single(Application.OpenForms.OfType(Of TimeSystem.ReportProcessQueue)())
                 Assert.True(report.Visible)
                 Assert.Same(Forms.MDI, report.MdiParent)
                 text = report.CrystalReportViewer1.Text
                 ' Disposing the viewer window here lets the next Assert.Single see only the
                 ' report from the following print.
                 report.Dispose()
             End Sub)
        Return text
    End Function

    ''' <summary>One column of a table of the report text, a value per row.</summary>
    Private Function Column(ByVal report As String, ByVal table As String, ByVal name As String) As String()
        ' Reads the report as blocks: a line holding just the table name, a header line of column
        ' names joined by " | ", then one line per row until the first empty line. For "T",
        ' "EmployeeName | DayHours", "Al Able | 8", "", asking for DayHours returns {"8"}.
        Dim lines = report.Split({vbCrLf}, StringSplitOptions.None)
        ' Only the first block with this exact table name is read.
        Dim at = Array.IndexOf(lines, table)
        ' The whole report text goes into the failure message, so a missing table shows what was
        ' printed instead.
        Assert.True(at >= 0, table & " is not in the report:" & vbCrLf & report)
        Dim index = Array.IndexOf(lines(at + 1).Split({" | "}, StringSplitOptions.None), name)
        Assert.True(index >= 0, name & " is not a column of " & table & ": " & lines(at + 1))
        ' Each row is split on the same separator as the header and the cell at the header's index
        ' is taken. A last block with no empty line after it runs to the end of the text.
        Return lines.Skip(at + 2).TakeWhile(Function(l) l <> "").Select(Function(l) l.Split({" | "}, StringSplitOptions.None)(index)).ToArray()
    End Function

    ''' <summary>
    ''' With Approved Only on by default, the first run leaves out only Al's unapproved 5th. The
    ''' second run, with the box cleared, shows all four seeded March days.
    ''' </summary>
    <Fact>
    Public Sub TimeSheetTotalsEachEmployeeDayAndApprovedOnlyByDefaultLeavesOutUnapprovedDays()
        Seed()
        Const T = "EmployeeTimeSheetDataTable"
        OnUi(Sub()
                 Forms.MDI.EmployeeTimeSheetToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EmployeeTimeSheetReport)()
                     Assert.True(.chkApprovedOnly.Checked)
                     Print(.dtStart, .dtEnd, .btnPrint)
                 End With
             End Sub)
        ' The three rows are Al's approved 4th and Bo's 4th and 5th.
        Assert.Equal({"Al Able", "Bo Baker", "Bo Baker"}, Column(Preview(), T, "EmployeeName"))
        OnUi(Sub()
                 With Screen(Of TimeSystem.EmployeeTimeSheetReport)()
                     ' The dates set by Print stay on the same screen, so this second run covers
                     ' the same two days.
                     .chkApprovedOnly.Checked = False
                     .btnPrint.PerformClick()
                 End With
             End Sub)
        Dim all = Preview()
        Assert.Equal({"Al Able", "Al Able", "Bo Baker", "Bo Baker"}, Column(all, T, "EmployeeName"))
        ' DayHours is TotalTime in minutes over 60: 480 gives 8, 420 gives 7 and 0 gives 0.
        Assert.Equal({"8", "8", "7", "0"}, Column(all, T, "DayHours"))
        ' PointName comes through DayPointID: none for Al's days, Tardy (1) and FMLA Leave (2) for
        ' Bo's.
        Assert.Equal({"", "", "Tardy", "FMLA Leave"}, Column(all, T, "PointName"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Each run clears all three filters, applies one choice and prints, so names(i) holds the
    ''' employee column of the i-th run. Because IDs are crossed, each filter matches a different
    ''' employee.
    ''' </summary>
    <Fact>
    Public Sub PunchDetailListsEachPunchAndDepartmentSupervisorAndEmployeeNarrowIt()
        Seed()
        Const T = "EmployeePunchDetailDataTable"
        Dim names As New List(Of String())
        OnUi(Sub() Forms.MDI.EmployeePunchDetailToolStripMenuItem.PerformClick())
        ' The screen is opened once. Clearing the boxes on every run keeps a choice from one run
        ' out of the next.
        Dim run = Sub(choose As Action(Of TimeSystem.EmployeePunchDetailReport))
                      OnUi(Sub()
                               With Screen(Of TimeSystem.EmployeePunchDetailReport)()
                                   .chkDepartment.Checked = False
                                   .chkSupervisor.Checked = False
                                   .chkEmployee.Checked = False
                                   choose(Screen(Of TimeSystem.EmployeePunchDetailReport)())
                                   Print(.dtStart, .dtEnd, .btnPrint)
                               End With
                           End Sub)
                      names.Add(Column(Preview(), T, "EmployeeName"))
                  End Sub
        ' Clearing a box that is already clear leaves the first run unfiltered.
        run(Sub(f) f.chkDepartment.Checked = False)
        run(Sub(f) Pick(f.chkDepartment, f.cmbDepartment, "Sewing"))
        run(Sub(f) Pick(f.chkSupervisor, f.cmbSupervisor, "Sue Boss"))
        run(Sub(f) Pick(f.chkEmployee, f.cmbEmployee, "Bo Baker"))
        ' The unfiltered run lists all four punches, Al's unapproved 5th included.
        Assert.Equal({"Al Able", "Al Able", "Bo Baker", "Bo Baker"}, names(0))
        ' Sewing is department 1, which is Al's.
        Assert.Equal({"Al Able", "Al Able"}, names(1))
        ' Sue Boss is supervisor 1, who supervises Bo, not Al.
        Assert.Equal({"Bo Baker", "Bo Baker"}, names(2))
        Assert.Equal({"Bo Baker", "Bo Baker"}, names(3))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Each screen is printed with a filter checked but no entry chosen. Every print must yield
    ''' exactly one "Required Information" message and no report window.
    ''' </summary>
    <Fact>
    Public Sub ACheckedFilterWithNothingChosenIsReportedAndNothingRuns()
        Dim cs = Seed()
        ' Line A production on a day Al has approved time means a rebuild of the production pay
        ' data would write rows. That makes the final zero count show the rebuild never ran.
        Sql(cs, "INSERT INTO LineProduction (LineID, ProductionDate, Amount) VALUES (1, '2024-03-04', 200)")
        OnUi(Sub()
                 Forms.MDI.EmployeeTimeSheetToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EmployeeTimeSheetReport)()
                     ' With all three boxes checked, only one message comes out per print.
                     ' Clearing them one by one shows the order of the checks: department, then
                     ' supervisor, then employee.
                     .chkDepartment.Checked = True
                     .chkSupervisor.Checked = True
                     .chkEmployee.Checked = True
                     .btnPrint.PerformClick()
                     .chkDepartment.Checked = False
                     .btnPrint.PerformClick()
                     .chkSupervisor.Checked = False
                     .btnPrint.PerformClick()
                 End With
                 Forms.MDI.EmployeeProductionPayReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EmployeeProductionPayReport)()
                     .chkEmployee.Checked = True
                     Print(.dtStart, .dtEnd, .btnPrint)
                 End With
                 ' This screen is printed with no department chosen and yields the "No Department
                 ' Selected." message.
                 Forms.MDI.LineProductionDetailReportToolStripMenuItem1.PerformClick()
                 Screen(Of TimeSystem.LineProductionDetailReport)().btnPrint.PerformClick()
                 Forms.MDI.EmployeeFMLADetailReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EmployeeFMLADetailReport)()
                     .chkEmployee.Checked = True
                     .btnPrint.PerformClick()
                 End With
                 Forms.MDI.EmployeePerfectAttendanceReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EmployeePerfectAttendanceReport)()
                     .chkDepartment.Checked = True
                     .btnPrint.PerformClick()
                 End With
                 Forms.MDI.EmploymentHistoryReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EmploymentHistoryReport)()
                     .chkSupervisor.Checked = True
                     .btnPrint.PerformClick()
                 End With
                 ' No ReportProcessQueue is open, so none of the eight prints started a report.
                 Assert.Empty(Application.OpenForms.OfType(Of TimeSystem.ReportProcessQueue)())
             End Sub)
        ' The eight messages, in the order of the prints above: three from the time sheet, then
        ' production pay, line production detail, FMLA, perfect attendance and employment history.
        Assert.Equal({"Required Information: No Department Selected.", "Required Information: No Supervisor Selected.",
                      "Required Information: No Employee Selected.", "Required Information: No Employee Selected.",
                      "Required Information: No Department Selected.", "Required Information: No Employee Selected.",
                      "Required Information: No Department Selected.", "Required Information: No Supervisor Selected."}, Messages)
        ' The production pay screen checks before it rebuilds the production pay data.
        Assert.Equal(0, Sql(cs, "SELECT COUNT(*) FROM tmpProductionPay"))
    End Sub

    ''' <summary>
    ''' Bo has point days on both seeded dates (Tardy and FMLA Leave), so only Al is listed. Tom
    ''' Chief is Al's supervisor, so narrowing to him keeps Al.
    ''' </summary>
    <Fact>
    Public Sub PerfectAttendanceListsOnlyEmployeesWithoutPointDays()
        Seed()
        Const T = "EmployeePerfectAttendanceDataTable"
        OnUi(Sub()
                 Forms.MDI.EmployeePerfectAttendanceReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EmployeePerfectAttendanceReport)()
                     Print(.dtStart, .dtEnd, .btnPrint)
                 End With
             End Sub)
        Dim all = Preview()
        Assert.Equal({"Al Able"}, Column(all, T, "EmployeeName"))
        ' Both of Al's March days count, the unapproved 5th included: 2 days, and 480 + 480
        ' minutes gives 16 hours.
        Assert.Equal({"2"}, Column(all, T, "DaysWorked"))
        Assert.Equal({"16"}, Column(all, T, "TotalHours"))
        OnUi(Sub()
                 With Screen(Of TimeSystem.EmployeePerfectAttendanceReport)()
                     Pick(.chkSupervisor, .cmbSupervisor, "Tom Chief")
                     .btnPrint.PerformClick()
                 End With
             End Sub)
        Assert.Equal({"Al Able"}, Column(Preview(), T, "EmployeeName"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Line A made 200 on the 4th and 100 on the 5th, line B 30 on the 4th; Al takes 50% of line A, Bo 100% of line B.</summary>
    Private Sub SeedProduction(ByVal cs As String)
        ' Line A's 200 on the 4th and 100 on the 5th, and line B's 30 on the 4th.
        Sql(cs, "INSERT INTO LineProduction (LineID, ProductionDate, Amount) VALUES (1, '2024-03-04', 200)")
        Sql(cs, "INSERT INTO LineProduction (LineID, ProductionDate, Amount) VALUES (1, '2024-03-05', 100)")
        Sql(cs, "INSERT INTO LineProduction (LineID, ProductionDate, Amount) VALUES (2, '2024-03-04', 30)")
        ' This 999 on 1 April lies outside the printed period and must not be credited.
        Sql(cs, "INSERT INTO LineProduction (LineID, ProductionDate, Amount) VALUES (1, '2024-04-01', 999)")
        ' A stale row for the current user ("tester"), which a run must remove. The row for
        ' 'other' must stay untouched.
        Sql(cs, "INSERT INTO tmpProductionPay (EmployeeID, ProductionDate, Amount, UserName) VALUES (3, '2024-03-04', 777, 'tester')")
        Sql(cs, "INSERT INTO tmpProductionPay (EmployeeID, ProductionDate, Amount, UserName) VALUES (3, '2024-03-04', 555, 'other')")
        ' Kronos punches: Al on the 4th and Bo on the 5th, each 480 minutes.
        Sql(cs, "INSERT INTO TimeSystemData_Kronos (EmployeeID, PunchDate, TotalTime) VALUES (3, '2024-03-04', 480)")
        Sql(cs, "INSERT INTO TimeSystemData_Kronos (EmployeeID, PunchDate, TotalTime) VALUES (4, '2024-03-05', 480)")
    End Sub

    ''' <summary>
    ''' Prints the production pay screen three times, reopening it from the menu each time: detail,
    ''' summary, then with Kronos data. The previews are collected in that order and checked
    ''' afterwards along with tmpProductionPay.
    ''' </summary>
    <Fact>
    Public Sub ProductionPayCreditsLineProductionOnApprovedDaysInDetailSummaryAndKronosData()
        Dim cs = Seed()
        SeedProduction(cs)
        Dim reports As New List(Of String)
        ' The order of this loop sets the indexes: reports(0) is detail, reports(1) is summary and
        ' reports(2) is Kronos.
        For Each kind In {"detail", "summary", "kronos"}
            OnUi(Sub()
                     Forms.MDI.EmployeeProductionPayReportToolStripMenuItem.PerformClick()
                     With Screen(Of TimeSystem.EmployeeProductionPayReport)()
                         .chkSummary.Checked = (kind = "summary")
                         .chkUseKronosData.Checked = (kind = "kronos")
                         Print(.dtStart, .dtEnd, .btnPrint)
                     End With
                 End Sub)
            reports.Add(Preview())
        Next
        ' An employee of a line is credited with the line's production of each day in the period that
        ' he has approved time, for the current user only: the user's earlier rows go, other users' rows stay.
        Assert.Equal(200.0, Sql(cs, "SELECT SUM(Amount) FROM tmpProductionPay WHERE UserName = 'tester' AND EmployeeID = @p0", AlID))
        ' Bo gets 30: line B on the 4th. Line B made nothing on the 5th.
        Assert.Equal(30.0, Sql(cs, "SELECT SUM(Amount) FROM tmpProductionPay WHERE UserName = 'tester' AND EmployeeID = @p0", BoID))
        Assert.Equal(555.0, Sql(cs, "SELECT SUM(Amount) FROM tmpProductionPay WHERE UserName = 'other'"))
        ' Detail: one row per approved employee day (Al's unapproved 5th is left out), pay = production x percent.
        Assert.Equal({"Al Able", "Bo Baker", "Bo Baker"}, Column(reports(0), "EmployeeProductionPayDataTable", "EmployeeName"))
        Assert.Equal({"8", "7", "0"}, Column(reports(0), "EmployeeProductionPayDataTable", "DayHours"))
        ' Production is multiplied by the employee's percent: Al 200 x 0.5 = 100, Bo 30 x 1 = 30,
        ' and Bo's 5th has 0.
        Assert.Equal({"100", "30", "0"}, Column(reports(0), "EmployeeProductionPayDataTable", "ProductionAmount"))
        Assert.Equal({"Al Able", "Bo Baker"}, Column(reports(1), "EmployeeProductionPaySummaryDataTable", "EmployeeName"))
        Assert.Equal({"100", "30"}, Column(reports(1), "EmployeeProductionPaySummaryDataTable", "ProductionAmount"))
        ' 12.5 equals Al's 100 of production pay over his 8 approved hours. Convert.ToString
        ' formats it in the current culture.
        Assert.Equal(Convert.ToString(12.5), Column(reports(1), "EmployeeProductionPaySummaryDataTable", "AverageRatePerHourTotal")(0))
        ' Kronos data: the hours come from the Kronos punches.
        Assert.Equal({"Al Able", "Bo Baker"}, Column(reports(2), "EmployeeProductionPayKronosDataDataTable", "EmployeeName"))
        ' Al's Kronos day (the 4th) matches line A's credit of 100. Bo's Kronos day (the 5th) has
        ' no line B production, so he gets 0.
        Assert.Equal({"100", "0"}, Column(reports(2), "EmployeeProductionPayKronosDataDataTable", "ProductionAmount"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Prints the Kronos export twice, from the pay data and then from the Kronos punches, and
    ''' compares the employee IDs and values of each.
    ''' </summary>
    <Fact>
    Public Sub KronosExportGivesEachEmployeeDaysProductionPayFromThePayDataOrTheKronosPunches()
        Dim cs = Seed()
        SeedProduction(cs)
        ' Line B production of 40 on the 5th means Bo's unpaid 5th is left out because he was
        ' absent, not because his line made nothing.
        Sql(cs, "INSERT INTO LineProduction (LineID, ProductionDate, Amount) VALUES (2, '2024-03-05', 40)")
        Dim reports As New List(Of String)
        For Each useKronos In {False, True}
            OnUi(Sub()
                     Forms.MDI.EmployeeProductionPayKronosExportToolStripMenuItem.PerformClick()
                     With Screen(Of TimeSystem.KronosExportDataReport)()
                         .chkUseKronosData.Checked = useKronos
                         Print(.dtStart, .dtEnd, .btnPrint)
                     End With
                 End Sub)
            reports.Add(Preview())
        Next
        ' From the pay data: only days worked and approved are paid (not Al's unapproved 5th, nor the
        ' 5th that Bo was absent; Sue and Tom, who have no time, get no row).
        Assert.Equal({CStr(AlID), CStr(BoID)}, Column(reports(0), "EmployeeProductionPayKronosExportDataTable", "Employee_ID"))
        ' Al 200 x 0.5 = 100 and Bo 30 x 1 = 30, both from the 4th.
        Assert.Equal({"100", "30"}, Column(reports(0), "EmployeeProductionPayKronosExportDataTable", "Value"))
        ' From the Kronos punches: Bo's Kronos day (the 5th) has no pay data, so only Al's 4th is left.
        Assert.Equal({CStr(AlID)}, Column(reports(1), "KronosExportDataTable", "Employee_ID"))
        Assert.Equal({"100"}, Column(reports(1), "KronosExportDataTable", "Value"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Al gets two hire/term cycles and a write-up, and three runs check the layout and the
    ''' filters. The runs are all employees, active only, and Sue's reports.
    ''' </summary>
    <Fact>
    Public Sub EmploymentHistoryShowsHiresTermsAndWriteUpsAndActiveOnlyAndSupervisorNarrowIt()
        Dim cs = Seed()
        Sql(cs, "INSERT INTO EmploymentHistory (EmployeeID, Action, ActionDate, ActionBy) VALUES (3, 'Hire', '2020-01-06', 'hr')")
        Sql(cs, "INSERT INTO EmploymentHistory (EmployeeID, Action, ActionDate, ActionBy) VALUES (3, 'Term', '2021-01-06', 'hr')")
        Sql(cs, "INSERT INTO EmploymentHistory (EmployeeID, Action, ActionDate, ActionBy) VALUES (3, 'Hire', '2022-02-07', 'hr')")
        Sql(cs, "INSERT INTO EmploymentHistory (EmployeeID, Action, ActionDate, ActionBy, Points) VALUES (3, 'WriteUp4', '2023-02-07', 'sue', 4)")
        ' Al's rows are laid out as numbered columns: Hire1, Term1 and Hire2 in date order; Term2
        ' stays empty because there is no second term; and the write-up fills the slot numbered 4.
        Const T = "EmploymentHistoryReport2DataTable"
        Dim reports As New List(Of String)
        OnUi(Sub() Forms.MDI.EmploymentHistoryReportToolStripMenuItem.PerformClick())
        ' The same screen is reused. Only the last run picks a supervisor, and it clears Active
        ' Only again.
        For Each chosen In {"all", "active", "supervisor"}
            OnUi(Sub()
                     With Screen(Of TimeSystem.EmploymentHistoryReport)()
                         .chkActiveOnly.Checked = (chosen = "active")
                         If chosen = "supervisor" Then Pick(.chkSupervisor, .cmbSupervisor, "Sue Boss")
                         .btnPrint.PerformClick()
                     End With
                 End Sub)
            reports.Add(Preview())
        Next
        Assert.Equal({"Al Able", "Bo Baker", "Cy Gone", "Sue Boss", "Tom Chief"}, Column(reports(0), T, "EmployeeName"))
        ' Reads the first row of the unfiltered run, which is Al's because the expected order
        ' starts with him.
        Dim al = Function(c As String) Column(reports(0), T, c)(0)
        ' VB date literals are month/day/year, so #1/6/2020# is the seeded 2020-01-06.
        ' Convert.ToString formats them in the current culture.
        Assert.Equal({Convert.ToString(#1/6/2020#), Convert.ToString(#1/6/2021#), Convert.ToString(#2/7/2022#), "", Convert.ToString(#2/7/2023#), "sue", "4"},
                     {al("Hire1"), al("Term1"), al("Hire2"), al("Term2"), al("WriteUpDate4"), al("WriteUpBy4"), al("WriteUpPoints4")})
        ' Active Only drops Cy Gone, the one inactive employee. The supervisors stay.
        Assert.Equal({"Al Able", "Bo Baker", "Sue Boss", "Tom Chief"}, Column(reports(1), T, "EmployeeName"))
        ' Sue Boss supervises only Bo.
        Assert.Equal({"Bo Baker"}, Column(reports(2), T, "EmployeeName"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Prints the line production detail for Sewing over the seeded days. It expects one row: Al's
    ''' approved 4th on Line A, with its hours and production pay.
    ''' </summary>
    <Fact>
    Public Sub LineProductionDetailShowsTheChosenDepartmentsApprovedDaysWithTheirPay()
        Dim cs = Seed()
        SeedProduction(cs)
        Const T = "LineProductionDetailReportDataTable"
        OnUi(Sub()
                 Forms.MDI.LineProductionDetailReportToolStripMenuItem1.PerformClick()
                 With Screen(Of TimeSystem.LineProductionDetailReport)()
                     ' This screen has no department box to check: the combo is set by text
                     ' directly, in the same way Pick does it.
                     .cmbDepartment.SelectedIndex = .cmbDepartment.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToList().IndexOf("Sewing")
                     Print(.dtStart, .dtEnd, .btnPrint)
                 End With
             End Sub)
        Dim report = Preview()
        Assert.Contains("Sewing: ", report)
        Assert.Equal({"Al Able"}, Column(report, T, "EmployeeName"))
        Assert.Equal({"Line A"}, Column(report, T, "LineName"))
        ' Al's unapproved 5th is left out even though line A made 100 that day. Only the approved
        ' 4th gives 8 hours and 200 x 0.5 = 100.
        Assert.Equal({"8"}, Column(report, T, "DayHours"))
        Assert.Equal({"100"}, Column(report, T, "ProductionAmount"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' This report opens straight from the menu, with no screen to fill in, so Preview is read
    ''' right after the click.
    ''' </summary>
    <Fact>
    Public Sub PayListingFromTheMenuListsActiveEmployeesWithTheirRates()
        Seed()
        Const T = "EmployeeListingDataTable"
        OnUi(Sub() Forms.MDI.EmployeePayListingReportToolStripMenuItem.PerformClick())
        Dim report = Preview()
        ' Cy Gone is inactive and left out. The supervisors are listed with no job title and a
        ' rate of 0.
        Assert.Equal({"Al Able", "Bo Baker", "Sue Boss", "Tom Chief"}, Column(report, T, "EmployeeName"))
        Assert.Equal({"Sewer", "Cutter", "", ""}, Column(report, T, "JobTitle"))
        Assert.Equal({"10", "12", "0", "0"}, Column(report, T, "BaseRatePerHour"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Only Bo's 4th carries a point whose Tardy flag is set.
    ''' </summary>
    <Fact>
    Public Sub TardyDataListsTheTardyDays()
        Seed()
        Const T = "EmployeeTardeeDataDataTable"
        OnUi(Sub()
                 Forms.MDI.EmployeeTardeeDataReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EmployeeTardeeDataReport)()
                     Print(.dtStart, .dtEnd, .btnPrint)
                 End With
             End Sub)
        Dim report = Preview()
        Assert.Equal({"Bo Baker"}, Column(report, T, "EmployeeName"))
        Assert.Equal({"Tardy"}, Column(report, T, "PointName"))
        ' "tester" is the same user name that the production pay data is kept under.
        Assert.Equal({"tester"}, Column(report, T, "PrintedBy"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Only Al's 4th has TimeOverride set. The report shows its OverrideBy and OverrideNote as
    ''' seeded.
    ''' </summary>
    <Fact>
    Public Sub TimeOverrideListsTheOverriddenPunchesWithWhoAndWhy()
        Seed()
        Const T = "EmployeeTimeOverrideDataTable"
        OnUi(Sub()
                 Forms.MDI.EmployeeTimeOverrideReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EmployeeTimeOverrideReport)()
                     Print(.dtStart, .dtEnd, .btnPrint)
                 End With
             End Sub)
        Dim report = Preview()
        Assert.Equal({"Al Able"}, Column(report, T, "EmployeeName"))
        Assert.Equal({"jsmith"}, Column(report, T, "OverrideBy"))
        Assert.Equal({"forgot to punch"}, Column(report, T, "OverrideNote"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' The first run has no filter and shows Bo's FMLA Leave day. The second picks Al, who has no
    ''' FMLA day, and expects the table to be printed with no rows.
    ''' </summary>
    <Fact>
    Public Sub FmlaDetailListsTheFmlaDaysOfAllOrTheChosenEmployee()
        Seed()
        Const T = "EmployeeFMLADetailDataTable"
        Dim reports As New List(Of String)
        OnUi(Sub() Forms.MDI.EmployeeFMLADetailReportToolStripMenuItem.PerformClick())
        ' An empty string means no employee is picked for that run. reports(0) is unfiltered and
        ' reports(1) is Al's.
        For Each employee In {"", "Al Able"}
            OnUi(Sub()
                     With Screen(Of TimeSystem.EmployeeFMLADetailReport)()
                         If employee <> "" Then Pick(.chkEmployee, .cmbEmployee, employee)
                         Print(.dtStart, .dtEnd, .btnPrint)
                     End With
                 End Sub)
            reports.Add(Preview())
        Next
        Assert.Equal({"Bo Baker"}, Column(reports(0), T, "EmployeeName"))
        Assert.Equal({"FMLA Leave"}, Column(reports(0), T, "PointName"))
        ' Column still asserts that the table and its header were printed, so an empty result
        ' means no rows, not a missing table.
        Assert.Empty(Column(reports(1), T, "EmployeeName"))
        Assert.Empty(Messages)
    End Sub

End Class
