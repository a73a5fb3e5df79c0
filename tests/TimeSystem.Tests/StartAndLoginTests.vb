Imports TimeSystem.My.MyProject

''' <summary>The start, the login, the menu's permission checks, Workstation Setup and the SSN decrypt.</summary>
Public Class StartAndLoginTests

    <Fact>
    Public Sub StartShowsTheLoginInsideTheMainWindowWithTheMenuOff()
        ' StartProgram launches the program without logging in.
        StartProgram()
        OnUi(Sub()
                 Assert.True(Forms.MDI.Visible)
                 ' The menu stays disabled until a login succeeds.
                 Assert.False(Forms.MDI.MenuStrip.Enabled)
                 Assert.Same(Forms.MDI, Screen(Of TimeSystem.Login2)().MdiParent)
             End Sub)
    End Sub

    <Fact>
    Public Sub LogInLoadsTheCompanyAndEnablesTheMenu()
        ' LogIn with no arguments grants no screen permissions.
        LogIn()
        OnUi(Sub()
                 Assert.Null(Screen(Of TimeSystem.Login2)())
                 Assert.True(Forms.MDI.MenuStrip.Enabled)
                 Assert.Equal("tester", Forms.MDI.ToolStripStatusLabel.Text)
                 ' The company name and address header are read from the database at login.
                 ' Header3 combines city, state and zip.
                 Assert.Equal("Acme Seating", Forms.MDI.COMPANYNAME1)
                 Assert.Equal("Lincoln, NE 68508", Forms.MDI.TimeSystemReportingSetup.Header3)
             End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AWrongPasswordOrNoDatabaseIsRefused()
        StartProgram()
        OnUi(Sub()
                 With Screen(Of TimeSystem.Login2)()
                     .txtUserName.Text = "tester"
                     .txtPassword.Text = "wrong"
                     ' A wrong password leaves the login open, so the same form then tries again
                     ' with no database chosen.
                     .btnLogin.PerformClick()
                     .cmbDatabase.SelectedIndex = -1
                     .btnLogin.PerformClick()
                 End With
                 ' After both failures the menu is still off.
                 Assert.False(Forms.MDI.MenuStrip.Enabled)
             End Sub)
        Assert.Equal({"Invalid Login: Invalid User Name or Password. Please try again.",
                      "No Database Selected: You must select a database."}, Messages)
    End Sub

    <Fact>
    Public Sub AMenuItemOpensItsScreenOnlyWithItsPermission()
        ' Only Workstation Setup is granted, so Company Setup is refused with a message and no
        ' form opens.
        LogIn("Time System - Workstation Setup")
        OnUi(Sub()
                 Forms.MDI.CompanySetupToolStripMenuItem.PerformClick()
                 Assert.Null(Screen(Of TimeSystem.CompanySetup)())
                 Forms.MDI.WorkstationSetupToolStripMenuItem.PerformClick()
                 Assert.Same(Forms.MDI, Screen(Of TimeSystem.WorkstationSetup)().MdiParent)
             End Sub)
        Assert.Equal({"Permission Denied: You do not have permission to view this screen or report."}, Messages)
    End Sub

    <Fact>
    Public Sub SwitchUserAboutUpdateAndQbExportNeedNoPermission()
        LogIn()
        OnUi(Sub()
                 Forms.MDI.AboutToolStripMenuItem.PerformClick()
                 Assert.StartsWith("Version ", Screen(Of TimeSystem.AboutBox)().LabelVersion.Text)
                 ' About opens its box and Update shows no message. QB Data Export is refused: its
                 ' form stays closed and its denial is the one message.
                 Forms.MDI.UpdateToolStripMenuItem.PerformClick()
                 Forms.MDI.QBDataExportToolStripMenuItem.PerformClick()
                 Assert.Null(Screen(Of TimeSystem.QBPayrollDataImport)())
                 ' Switch User reopens the login inside the main window.
                 Forms.MDI.SwitchUserToolStripMenuItem.PerformClick()
                 Assert.Same(Forms.MDI, Screen(Of TimeSystem.Login2)().MdiParent)
             End Sub)
        Assert.Equal({"Permission Denied: You do not have permission to view this screen or report."}, Messages)
    End Sub

    <Fact>
    Public Sub WorkstationSetupSavesAndReloadsItsSettings()
        LogIn("Time System - Workstation Setup")
        OnUi(Sub()
                 Forms.MDI.WorkstationSetupToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.WorkstationSetup)()
                     .txtWorkstationName.Text = "DOCK-2"
                     .txtCyrocExportFolder.Text = "/tmp/cyroc/"
                     .chkClockInOutStation.Checked = True
                     .btnSave.PerformClick()
                     .btnExit.PerformClick()
                 End With
                 ' The setting is stored as the string "True", not a Boolean.
                 Assert.Equal("True", TimeSystem.My.MySettings.Default.ClockInOutStation)
                 Forms.MDI.WorkstationSetupToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.WorkstationSetup)()
                     Assert.Equal("DOCK-2", .txtWorkstationName.Text)
                     Assert.Equal("/tmp/cyroc/", .txtCyrocExportFolder.Text)
                     Assert.True(.chkClockInOutStation.Checked)
                 End With
                 ' MySettings.Default is shared by every test in the process, so the flag is put
                 ' back to keep later tests from seeing it set.
                 TimeSystem.My.MySettings.Default.ClockInOutStation = "False"
             End Sub)
    End Sub

    <Fact>
    Public Sub SsnDecryptFillsTheReadableSsnAndEncryptClearsIt()
        Dim cs = LogIn("Decrypt SSN")
        Dim key As String = Nothing
        ' The key is read on the UI thread because it lives on the main window.
        OnUi(Sub() key = Forms.MDI.EncryptionKey)
        ' ENCRYPTBYPASSPHRASE is SQL Server's built-in passphrase encryption. The extra Sql
        ' arguments fill @p0 and @p1 in order.
        Sql(cs, "INSERT INTO LineEmployees (Name, SSN) VALUES ('Ann Lee', ENCRYPTBYPASSPHRASE(@p0, @p1))", key, "123-45-6789")
        OnUi(Sub() Forms.MDI.EmployeeSSNDecryptToolStripMenuItem.PerformClick())
        ' Decrypt writes the readable SSN into tmpSSN.
        Assert.Equal("123-45-6789", Sql(cs, "SELECT tmpSSN FROM LineEmployees"))
        OnUi(Sub() Forms.MDI.EmployeeSSNEncryptToolStripMenuItem.PerformClick())
        ' Encrypt clears tmpSSN back to NULL.
        Assert.Equal(DBNull.Value, Sql(cs, "SELECT tmpSSN FROM LineEmployees"))
        Assert.Empty(Messages)
    End Sub

End Class
