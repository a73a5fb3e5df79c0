<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDI
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDI))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CompanySetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WorkstationSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SwitchUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClockInOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimeApprovalNavigatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeNoteEntryEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimeDataImportKronosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShippingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadNavigatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WarehouseZoneNavigatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShipLoadScanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintLabelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QBSyncToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CyrocExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CyrocTCPTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EDIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EDIImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EDINavigatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EDIPartnerFileEntryEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesCommissionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesCommissionNavigatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdministrativeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeEntryEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeDepartmentEntryEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeLineEntryEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WarehouseZoneEntryEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeSSNDecryptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeSSNEncryptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeFMLADetailReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeePayListingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeePerfectAttendanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeePunchDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeProductionPayReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeProductionPayKronosExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeTardeeDataReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeTimeOverrideReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeTimeSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmploymentHistoryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShippingLoadsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PackingSlipReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BOLReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InvoiceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SNNotAssignedToLoadReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadCarrierPlantMismatchReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductionReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LineProductionDetailReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LineProductionCostsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QBDataExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrCheckDate = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.TimeToolStripMenuItem, Me.ShippingToolStripMenuItem, Me.QBToolStripMenuItem, Me.EDIToolStripMenuItem, Me.SalesCommissionsToolStripMenuItem, Me.AdministrativeToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(904, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompanySetupToolStripMenuItem, Me.WorkstationSetupToolStripMenuItem, Me.SwitchUserToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "File"
        '
        'CompanySetupToolStripMenuItem
        '
        Me.CompanySetupToolStripMenuItem.Name = "CompanySetupToolStripMenuItem"
        Me.CompanySetupToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CompanySetupToolStripMenuItem.Text = "Company Setup"
        '
        'WorkstationSetupToolStripMenuItem
        '
        Me.WorkstationSetupToolStripMenuItem.Name = "WorkstationSetupToolStripMenuItem"
        Me.WorkstationSetupToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.WorkstationSetupToolStripMenuItem.Text = "Workstation Setup"
        '
        'SwitchUserToolStripMenuItem
        '
        Me.SwitchUserToolStripMenuItem.Name = "SwitchUserToolStripMenuItem"
        Me.SwitchUserToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SwitchUserToolStripMenuItem.Text = "Switch User"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'TimeToolStripMenuItem
        '
        Me.TimeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClockInOutToolStripMenuItem, Me.TimeApprovalNavigatorToolStripMenuItem, Me.EmployeeNoteEntryEditToolStripMenuItem, Me.TimeDataImportKronosToolStripMenuItem})
        Me.TimeToolStripMenuItem.Name = "TimeToolStripMenuItem"
        Me.TimeToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.TimeToolStripMenuItem.Text = "Time"
        '
        'ClockInOutToolStripMenuItem
        '
        Me.ClockInOutToolStripMenuItem.Name = "ClockInOutToolStripMenuItem"
        Me.ClockInOutToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ClockInOutToolStripMenuItem.Text = "Clock In/Out"
        '
        'TimeApprovalNavigatorToolStripMenuItem
        '
        Me.TimeApprovalNavigatorToolStripMenuItem.Name = "TimeApprovalNavigatorToolStripMenuItem"
        Me.TimeApprovalNavigatorToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.TimeApprovalNavigatorToolStripMenuItem.Text = "Time Approval Navigator"
        '
        'EmployeeNoteEntryEditToolStripMenuItem
        '
        Me.EmployeeNoteEntryEditToolStripMenuItem.Name = "EmployeeNoteEntryEditToolStripMenuItem"
        Me.EmployeeNoteEntryEditToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.EmployeeNoteEntryEditToolStripMenuItem.Text = "Employee Note Entry/Edit"
        '
        'TimeDataImportKronosToolStripMenuItem
        '
        Me.TimeDataImportKronosToolStripMenuItem.Name = "TimeDataImportKronosToolStripMenuItem"
        Me.TimeDataImportKronosToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.TimeDataImportKronosToolStripMenuItem.Text = "Time Data Import - Kronos"
        '
        'ShippingToolStripMenuItem
        '
        Me.ShippingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadNavigatorToolStripMenuItem, Me.LoadBuilderToolStripMenuItem, Me.WarehouseZoneNavigatorToolStripMenuItem, Me.ShipLoadScanToolStripMenuItem, Me.PrintLabelsToolStripMenuItem})
        Me.ShippingToolStripMenuItem.Name = "ShippingToolStripMenuItem"
        Me.ShippingToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ShippingToolStripMenuItem.Text = "Shipping"
        '
        'LoadNavigatorToolStripMenuItem
        '
        Me.LoadNavigatorToolStripMenuItem.Name = "LoadNavigatorToolStripMenuItem"
        Me.LoadNavigatorToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.LoadNavigatorToolStripMenuItem.Text = "Load Navigator"
        '
        'LoadBuilderToolStripMenuItem
        '
        Me.LoadBuilderToolStripMenuItem.Name = "LoadBuilderToolStripMenuItem"
        Me.LoadBuilderToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.LoadBuilderToolStripMenuItem.Text = "Load Builder"
        '
        'WarehouseZoneNavigatorToolStripMenuItem
        '
        Me.WarehouseZoneNavigatorToolStripMenuItem.Name = "WarehouseZoneNavigatorToolStripMenuItem"
        Me.WarehouseZoneNavigatorToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.WarehouseZoneNavigatorToolStripMenuItem.Text = "Warehouse Zone Navigator"
        '
        'ShipLoadScanToolStripMenuItem
        '
        Me.ShipLoadScanToolStripMenuItem.Name = "ShipLoadScanToolStripMenuItem"
        Me.ShipLoadScanToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ShipLoadScanToolStripMenuItem.Text = "Ship Load Scan"
        '
        'PrintLabelsToolStripMenuItem
        '
        Me.PrintLabelsToolStripMenuItem.Name = "PrintLabelsToolStripMenuItem"
        Me.PrintLabelsToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.PrintLabelsToolStripMenuItem.Text = "Print Shipping && Serial Labels"
        '
        'QBToolStripMenuItem
        '
        Me.QBToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QBSyncToolStripMenuItem1, Me.CyrocExportToolStripMenuItem, Me.CyrocTCPTestToolStripMenuItem})
        Me.QBToolStripMenuItem.Name = "QBToolStripMenuItem"
        Me.QBToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.QBToolStripMenuItem.Text = "QB/Cyroc"
        '
        'QBSyncToolStripMenuItem1
        '
        Me.QBSyncToolStripMenuItem1.Name = "QBSyncToolStripMenuItem1"
        Me.QBSyncToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.QBSyncToolStripMenuItem1.Text = "QB Sync"
        '
        'CyrocExportToolStripMenuItem
        '
        Me.CyrocExportToolStripMenuItem.Name = "CyrocExportToolStripMenuItem"
        Me.CyrocExportToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.CyrocExportToolStripMenuItem.Text = "Cyroc Sync"
        '
        'CyrocTCPTestToolStripMenuItem
        '
        Me.CyrocTCPTestToolStripMenuItem.Name = "CyrocTCPTestToolStripMenuItem"
        Me.CyrocTCPTestToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.CyrocTCPTestToolStripMenuItem.Text = "Cyroc TCP Test"
        '
        'EDIToolStripMenuItem
        '
        Me.EDIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EDIImportToolStripMenuItem, Me.EDINavigatorToolStripMenuItem, Me.ImportLogToolStripMenuItem, Me.EDIPartnerFileEntryEditToolStripMenuItem})
        Me.EDIToolStripMenuItem.Name = "EDIToolStripMenuItem"
        Me.EDIToolStripMenuItem.Size = New System.Drawing.Size(36, 20)
        Me.EDIToolStripMenuItem.Text = "EDI"
        '
        'EDIImportToolStripMenuItem
        '
        Me.EDIImportToolStripMenuItem.Name = "EDIImportToolStripMenuItem"
        Me.EDIImportToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.EDIImportToolStripMenuItem.Text = "EDI Processor"
        '
        'EDINavigatorToolStripMenuItem
        '
        Me.EDINavigatorToolStripMenuItem.Name = "EDINavigatorToolStripMenuItem"
        Me.EDINavigatorToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.EDINavigatorToolStripMenuItem.Text = "EDI Navigator"
        '
        'ImportLogToolStripMenuItem
        '
        Me.ImportLogToolStripMenuItem.Name = "ImportLogToolStripMenuItem"
        Me.ImportLogToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ImportLogToolStripMenuItem.Text = "850 Import Log"
        '
        'EDIPartnerFileEntryEditToolStripMenuItem
        '
        Me.EDIPartnerFileEntryEditToolStripMenuItem.Name = "EDIPartnerFileEntryEditToolStripMenuItem"
        Me.EDIPartnerFileEntryEditToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.EDIPartnerFileEntryEditToolStripMenuItem.Text = "EDI Partner File Entry/Edit"
        '
        'SalesCommissionsToolStripMenuItem
        '
        Me.SalesCommissionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesCommissionNavigatorToolStripMenuItem})
        Me.SalesCommissionsToolStripMenuItem.Name = "SalesCommissionsToolStripMenuItem"
        Me.SalesCommissionsToolStripMenuItem.Size = New System.Drawing.Size(120, 20)
        Me.SalesCommissionsToolStripMenuItem.Text = "Sales Commissions"
        '
        'SalesCommissionNavigatorToolStripMenuItem
        '
        Me.SalesCommissionNavigatorToolStripMenuItem.Name = "SalesCommissionNavigatorToolStripMenuItem"
        Me.SalesCommissionNavigatorToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.SalesCommissionNavigatorToolStripMenuItem.Text = "Sales Commission Navigator"
        '
        'AdministrativeToolStripMenuItem
        '
        Me.AdministrativeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeeEntryEditToolStripMenuItem, Me.EmployeeDepartmentEntryEditToolStripMenuItem, Me.EmployeeLineEntryEditToolStripMenuItem, Me.WarehouseZoneEntryEditToolStripMenuItem, Me.EmployeeSSNDecryptToolStripMenuItem, Me.EmployeeSSNEncryptToolStripMenuItem})
        Me.AdministrativeToolStripMenuItem.Name = "AdministrativeToolStripMenuItem"
        Me.AdministrativeToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.AdministrativeToolStripMenuItem.Text = "Administrative"
        '
        'EmployeeEntryEditToolStripMenuItem
        '
        Me.EmployeeEntryEditToolStripMenuItem.Name = "EmployeeEntryEditToolStripMenuItem"
        Me.EmployeeEntryEditToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.EmployeeEntryEditToolStripMenuItem.Text = "Employee Entry/Edit"
        '
        'EmployeeDepartmentEntryEditToolStripMenuItem
        '
        Me.EmployeeDepartmentEntryEditToolStripMenuItem.Name = "EmployeeDepartmentEntryEditToolStripMenuItem"
        Me.EmployeeDepartmentEntryEditToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.EmployeeDepartmentEntryEditToolStripMenuItem.Text = "Employee Department Entry/Edit"
        '
        'EmployeeLineEntryEditToolStripMenuItem
        '
        Me.EmployeeLineEntryEditToolStripMenuItem.Name = "EmployeeLineEntryEditToolStripMenuItem"
        Me.EmployeeLineEntryEditToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.EmployeeLineEntryEditToolStripMenuItem.Text = "Employee Line Entry/Edit"
        '
        'WarehouseZoneEntryEditToolStripMenuItem
        '
        Me.WarehouseZoneEntryEditToolStripMenuItem.Name = "WarehouseZoneEntryEditToolStripMenuItem"
        Me.WarehouseZoneEntryEditToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.WarehouseZoneEntryEditToolStripMenuItem.Text = "Warehouse Zone Entry/Edit"
        '
        'EmployeeSSNDecryptToolStripMenuItem
        '
        Me.EmployeeSSNDecryptToolStripMenuItem.Name = "EmployeeSSNDecryptToolStripMenuItem"
        Me.EmployeeSSNDecryptToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.EmployeeSSNDecryptToolStripMenuItem.Text = "Employee SSN Decrypt"
        '
        'EmployeeSSNEncryptToolStripMenuItem
        '
        Me.EmployeeSSNEncryptToolStripMenuItem.Name = "EmployeeSSNEncryptToolStripMenuItem"
        Me.EmployeeSSNEncryptToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.EmployeeSSNEncryptToolStripMenuItem.Text = "Employee SSN Encrypt"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeeFMLADetailReportToolStripMenuItem, Me.EmployeePayListingReportToolStripMenuItem, Me.EmployeePerfectAttendanceReportToolStripMenuItem, Me.EmployeePunchDetailToolStripMenuItem, Me.EmployeeProductionPayReportToolStripMenuItem, Me.EmployeeProductionPayKronosExportToolStripMenuItem, Me.EmployeeTardeeDataReportToolStripMenuItem, Me.EmployeeTimeOverrideReportToolStripMenuItem, Me.EmployeeTimeSheetToolStripMenuItem, Me.EmploymentHistoryReportToolStripMenuItem, Me.ShippingLoadsToolStripMenuItem, Me.ProductionReportsToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'EmployeeFMLADetailReportToolStripMenuItem
        '
        Me.EmployeeFMLADetailReportToolStripMenuItem.Name = "EmployeeFMLADetailReportToolStripMenuItem"
        Me.EmployeeFMLADetailReportToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmployeeFMLADetailReportToolStripMenuItem.Text = "Employee FMLA Detail Report"
        '
        'EmployeePayListingReportToolStripMenuItem
        '
        Me.EmployeePayListingReportToolStripMenuItem.Name = "EmployeePayListingReportToolStripMenuItem"
        Me.EmployeePayListingReportToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmployeePayListingReportToolStripMenuItem.Text = "Employee Pay Listing Report"
        '
        'EmployeePerfectAttendanceReportToolStripMenuItem
        '
        Me.EmployeePerfectAttendanceReportToolStripMenuItem.Name = "EmployeePerfectAttendanceReportToolStripMenuItem"
        Me.EmployeePerfectAttendanceReportToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmployeePerfectAttendanceReportToolStripMenuItem.Text = "Employee Perfect Attendance Report"
        '
        'EmployeePunchDetailToolStripMenuItem
        '
        Me.EmployeePunchDetailToolStripMenuItem.Name = "EmployeePunchDetailToolStripMenuItem"
        Me.EmployeePunchDetailToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmployeePunchDetailToolStripMenuItem.Text = "Employee Punch Detail"
        '
        'EmployeeProductionPayReportToolStripMenuItem
        '
        Me.EmployeeProductionPayReportToolStripMenuItem.Name = "EmployeeProductionPayReportToolStripMenuItem"
        Me.EmployeeProductionPayReportToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmployeeProductionPayReportToolStripMenuItem.Text = "Employee Production Pay Report"
        '
        'EmployeeProductionPayKronosExportToolStripMenuItem
        '
        Me.EmployeeProductionPayKronosExportToolStripMenuItem.Name = "EmployeeProductionPayKronosExportToolStripMenuItem"
        Me.EmployeeProductionPayKronosExportToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmployeeProductionPayKronosExportToolStripMenuItem.Text = "Employee Production Pay Kronos Export"
        '
        'EmployeeTardeeDataReportToolStripMenuItem
        '
        Me.EmployeeTardeeDataReportToolStripMenuItem.Name = "EmployeeTardeeDataReportToolStripMenuItem"
        Me.EmployeeTardeeDataReportToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmployeeTardeeDataReportToolStripMenuItem.Text = "Employee Tardy Data Report"
        '
        'EmployeeTimeOverrideReportToolStripMenuItem
        '
        Me.EmployeeTimeOverrideReportToolStripMenuItem.Name = "EmployeeTimeOverrideReportToolStripMenuItem"
        Me.EmployeeTimeOverrideReportToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmployeeTimeOverrideReportToolStripMenuItem.Text = "Employee Time Override Report"
        '
        'EmployeeTimeSheetToolStripMenuItem
        '
        Me.EmployeeTimeSheetToolStripMenuItem.Name = "EmployeeTimeSheetToolStripMenuItem"
        Me.EmployeeTimeSheetToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmployeeTimeSheetToolStripMenuItem.Text = "Employee Time Sheet"
        '
        'EmploymentHistoryReportToolStripMenuItem
        '
        Me.EmploymentHistoryReportToolStripMenuItem.Name = "EmploymentHistoryReportToolStripMenuItem"
        Me.EmploymentHistoryReportToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EmploymentHistoryReportToolStripMenuItem.Text = "Employment History Report"
        '
        'ShippingLoadsToolStripMenuItem
        '
        Me.ShippingLoadsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PackingSlipReportToolStripMenuItem, Me.BOLReportToolStripMenuItem, Me.InvoiceReportToolStripMenuItem, Me.SNNotAssignedToLoadReportToolStripMenuItem, Me.LoadCarrierPlantMismatchReportToolStripMenuItem})
        Me.ShippingLoadsToolStripMenuItem.Name = "ShippingLoadsToolStripMenuItem"
        Me.ShippingLoadsToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ShippingLoadsToolStripMenuItem.Text = "Shipping/Loads"
        '
        'PackingSlipReportToolStripMenuItem
        '
        Me.PackingSlipReportToolStripMenuItem.Name = "PackingSlipReportToolStripMenuItem"
        Me.PackingSlipReportToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.PackingSlipReportToolStripMenuItem.Text = "Packing Slip Report"
        '
        'BOLReportToolStripMenuItem
        '
        Me.BOLReportToolStripMenuItem.Name = "BOLReportToolStripMenuItem"
        Me.BOLReportToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.BOLReportToolStripMenuItem.Text = "BOL Report"
        '
        'InvoiceReportToolStripMenuItem
        '
        Me.InvoiceReportToolStripMenuItem.Name = "InvoiceReportToolStripMenuItem"
        Me.InvoiceReportToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.InvoiceReportToolStripMenuItem.Text = "Invoice Report"
        '
        'SNNotAssignedToLoadReportToolStripMenuItem
        '
        Me.SNNotAssignedToLoadReportToolStripMenuItem.Name = "SNNotAssignedToLoadReportToolStripMenuItem"
        Me.SNNotAssignedToLoadReportToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.SNNotAssignedToLoadReportToolStripMenuItem.Text = "SN Not Assigned To Load Report"
        '
        'LoadCarrierPlantMismatchReportToolStripMenuItem
        '
        Me.LoadCarrierPlantMismatchReportToolStripMenuItem.Name = "LoadCarrierPlantMismatchReportToolStripMenuItem"
        Me.LoadCarrierPlantMismatchReportToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.LoadCarrierPlantMismatchReportToolStripMenuItem.Text = "Load Carrier/Plant Mismatch Report"
        '
        'ProductionReportsToolStripMenuItem
        '
        Me.ProductionReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LineProductionDetailReportToolStripMenuItem1, Me.LineProductionCostsReportToolStripMenuItem})
        Me.ProductionReportsToolStripMenuItem.Name = "ProductionReportsToolStripMenuItem"
        Me.ProductionReportsToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ProductionReportsToolStripMenuItem.Text = "Production Reports"
        '
        'LineProductionDetailReportToolStripMenuItem1
        '
        Me.LineProductionDetailReportToolStripMenuItem1.Name = "LineProductionDetailReportToolStripMenuItem1"
        Me.LineProductionDetailReportToolStripMenuItem1.Size = New System.Drawing.Size(229, 22)
        Me.LineProductionDetailReportToolStripMenuItem1.Text = "Line Production Detail Report"
        '
        'LineProductionCostsReportToolStripMenuItem
        '
        Me.LineProductionCostsReportToolStripMenuItem.Name = "LineProductionCostsReportToolStripMenuItem"
        Me.LineProductionCostsReportToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.LineProductionCostsReportToolStripMenuItem.Text = "Line Production Costs Report"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.UpdateToolStripMenuItem, Me.QBDataExportToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'QBDataExportToolStripMenuItem
        '
        Me.QBDataExportToolStripMenuItem.Name = "QBDataExportToolStripMenuItem"
        Me.QBDataExportToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.QBDataExportToolStripMenuItem.Text = "QB Data Export"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 431)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(904, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'MDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 453)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDI"
        Me.Text = "Time System"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents CompanySetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdministrativeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrCheckDate As System.Windows.Forms.Timer
    Friend WithEvents WorkstationSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwitchUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClockInOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeEntryEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeDepartmentEntryEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeLineEntryEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeApprovalNavigatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeTimeSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeePunchDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeProductionPayReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeTimeOverrideReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeNoteEntryEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QBSyncToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeTardeeDataReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeePayListingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeFMLADetailReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeePerfectAttendanceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmploymentHistoryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShippingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadBuilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadNavigatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WarehouseZoneEntryEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WarehouseZoneNavigatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QBDataExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeProductionPayKronosExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeSSNDecryptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeSSNEncryptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShipLoadScanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShippingLoadsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PackingSlipReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BOLReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvoiceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeDataImportKronosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SNNotAssignedToLoadReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadCarrierPlantMismatchReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductionReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineProductionDetailReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineProductionCostsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CyrocExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CyrocTCPTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDIImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDINavigatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDIPartnerFileEntryEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesCommissionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesCommissionNavigatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintLabelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
