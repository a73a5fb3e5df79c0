Partial Class ShipLoadBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Label32 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShipLoadBuilder))
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtTotalSeats = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtTotalSNScanned = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtTotalSNAssigned = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.dgLoad = New System.Windows.Forms.DataGridView
        Me.txtTotalCubes = New System.Windows.Forms.TextBox
        Me.txtTotalWeight = New System.Windows.Forms.TextBox
        Me.txtTotalPieces = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtEDIASNCode = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cmbApptTime = New System.Windows.Forms.ComboBox
        Me.dtAppDate = New System.Windows.Forms.DateTimePicker
        Me.btnUpdateShipmentInvoice = New System.Windows.Forms.Button
        Me.btnPrintLSWithSN = New System.Windows.Forms.Button
        Me.cmbShipFromLocation = New System.Windows.Forms.ComboBox
        Me.txtTrailerWeight = New System.Windows.Forms.TextBox
        Me.btnUnComplete = New System.Windows.Forms.Button
        Me.btnComplete = New System.Windows.Forms.Button
        Me.cmbPlant = New System.Windows.Forms.ComboBox
        Me.txtEditedBy = New System.Windows.Forms.TextBox
        Me.txtEnteredBy = New System.Windows.Forms.TextBox
        Me.txtWarehouseLocation = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.optCollect = New System.Windows.Forms.RadioButton
        Me.optPrepaid = New System.Windows.Forms.RadioButton
        Me.btnNew = New System.Windows.Forms.Button
        Me.txtSealNo = New System.Windows.Forms.TextBox
        Me.txtTrackNo = New System.Windows.Forms.TextBox
        Me.txtTrailerNo = New System.Windows.Forms.TextBox
        Me.cmbShipMethod = New System.Windows.Forms.ComboBox
        Me.dtShipDate = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtLoadID = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.dtLoadDate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnPrintLoadSheet = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtUnits = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtZoneUsageID = New System.Windows.Forms.TextBox
        Me.txtUnitsRemaining = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtUnitsAssigned = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtUnitsNeeded = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.btnRemoveZone = New System.Windows.Forms.Button
        Me.btnAddZone = New System.Windows.Forms.Button
        Me.dgZoneUsage = New System.Windows.Forms.DataGridView
        Me.cmbWarehouseZone = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.txtStopNumber = New System.Windows.Forms.TextBox
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.dgOrders = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkOrderDate = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.dtOrderEnd = New System.Windows.Forms.DateTimePicker
        Me.dtOrderStart = New System.Windows.Forms.DateTimePicker
        Me.chkHideCS = New System.Windows.Forms.CheckBox
        Me.chkSchedDate = New System.Windows.Forms.CheckBox
        Me.cmbPlantSearch = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.dtSchedEnd = New System.Windows.Forms.DateTimePicker
        Me.dtSchedStart = New System.Windows.Forms.DateTimePicker
        Me.txtOrderID = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkHideAllocated = New System.Windows.Forms.CheckBox
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtPONumber = New System.Windows.Forms.TextBox
        Me.btnFindSO = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Label32 = New System.Windows.Forms.Label
        Label34 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label27 = New System.Windows.Forms.Label
        Label28 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label19 = New System.Windows.Forms.Label
        Label24 = New System.Windows.Forms.Label
        Label26 = New System.Windows.Forms.Label
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgZoneUsage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(24, 113)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(58, 13)
        Label32.TabIndex = 401
        Label32.Text = "Appt Time:"
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Location = New System.Drawing.Point(24, 87)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(58, 13)
        Label34.TabIndex = 400
        Label34.Text = "Appt Date:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(113, 179)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(51, 13)
        Label9.TabIndex = 386
        Label9.Text = "Seal No.:"
        Label9.Visible = False
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(28, 153)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(58, 13)
        Label10.TabIndex = 384
        Label10.Text = "Track. No:"
        Label10.Visible = False
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(113, 153)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(56, 13)
        Label11.TabIndex = 382
        Label11.Text = "Trailer No:"
        Label11.Visible = False
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(197, 36)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(70, 13)
        Label8.TabIndex = 378
        Label8.Text = "Ship Method:"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(214, 139)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(62, 13)
        Label27.TabIndex = 427
        Label27.Text = "Entered By:"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(199, 165)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(78, 13)
        Label28.TabIndex = 428
        Label28.Text = "Last Edited By:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(9, 9)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(71, 13)
        Label12.TabIndex = 380
        Label12.Text = "Whse Zones:"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(197, 62)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(34, 13)
        Label19.TabIndex = 430
        Label19.Text = "Plant:"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(28, 179)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(56, 13)
        Label24.TabIndex = 434
        Label24.Text = "Trailer Wt:"
        Label24.Visible = False
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(197, 88)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(57, 13)
        Label26.TabIndex = 436
        Label26.Text = "Ship From:"
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Location = New System.Drawing.Point(3, 251)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(801, 449)
        Me.TabControl2.TabIndex = 409
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtTotalSeats)
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.txtTotalSNScanned)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.txtTotalSNAssigned)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.dgLoad)
        Me.TabPage4.Controls.Add(Me.txtTotalCubes)
        Me.TabPage4.Controls.Add(Me.txtTotalWeight)
        Me.TabPage4.Controls.Add(Me.txtTotalPieces)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(793, 423)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Load Details"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtTotalSeats
        '
        Me.txtTotalSeats.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalSeats.Enabled = False
        Me.txtTotalSeats.Location = New System.Drawing.Point(176, 397)
        Me.txtTotalSeats.Name = "txtTotalSeats"
        Me.txtTotalSeats.Size = New System.Drawing.Size(77, 20)
        Me.txtTotalSeats.TabIndex = 403
        Me.txtTotalSeats.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.Location = New System.Drawing.Point(175, 381)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 13)
        Me.Label31.TabIndex = 402
        Me.Label31.Text = "Total Seats:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalSNScanned
        '
        Me.txtTotalSNScanned.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalSNScanned.Enabled = False
        Me.txtTotalSNScanned.Location = New System.Drawing.Point(483, 397)
        Me.txtTotalSNScanned.Name = "txtTotalSNScanned"
        Me.txtTotalSNScanned.Size = New System.Drawing.Size(101, 20)
        Me.txtTotalSNScanned.TabIndex = 401
        Me.txtTotalSNScanned.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTotalSNScanned.Visible = False
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.Location = New System.Drawing.Point(480, 381)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 13)
        Me.Label23.TabIndex = 400
        Me.Label23.Text = "Total SN Scanned:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Visible = False
        '
        'txtTotalSNAssigned
        '
        Me.txtTotalSNAssigned.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalSNAssigned.Enabled = False
        Me.txtTotalSNAssigned.Location = New System.Drawing.Point(376, 397)
        Me.txtTotalSNAssigned.Name = "txtTotalSNAssigned"
        Me.txtTotalSNAssigned.Size = New System.Drawing.Size(101, 20)
        Me.txtTotalSNAssigned.TabIndex = 399
        Me.txtTotalSNAssigned.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTotalSNAssigned.Visible = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.Location = New System.Drawing.Point(376, 381)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 13)
        Me.Label20.TabIndex = 398
        Me.Label20.Text = "Total SN Assigned:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Visible = False
        '
        'dgLoad
        '
        Me.dgLoad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgLoad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgLoad.Location = New System.Drawing.Point(6, 6)
        Me.dgLoad.Name = "dgLoad"
        Me.dgLoad.Size = New System.Drawing.Size(779, 372)
        Me.dgLoad.TabIndex = 0
        '
        'txtTotalCubes
        '
        Me.txtTotalCubes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalCubes.Enabled = False
        Me.txtTotalCubes.Location = New System.Drawing.Point(10, 397)
        Me.txtTotalCubes.Name = "txtTotalCubes"
        Me.txtTotalCubes.Size = New System.Drawing.Size(77, 20)
        Me.txtTotalCubes.TabIndex = 364
        Me.txtTotalCubes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotalWeight
        '
        Me.txtTotalWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalWeight.Enabled = False
        Me.txtTotalWeight.Location = New System.Drawing.Point(93, 397)
        Me.txtTotalWeight.Name = "txtTotalWeight"
        Me.txtTotalWeight.Size = New System.Drawing.Size(77, 20)
        Me.txtTotalWeight.TabIndex = 366
        Me.txtTotalWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotalPieces
        '
        Me.txtTotalPieces.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalPieces.Enabled = False
        Me.txtTotalPieces.Location = New System.Drawing.Point(269, 397)
        Me.txtTotalPieces.Name = "txtTotalPieces"
        Me.txtTotalPieces.Size = New System.Drawing.Size(101, 20)
        Me.txtTotalPieces.TabIndex = 397
        Me.txtTotalPieces.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.Location = New System.Drawing.Point(280, 381)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 13)
        Me.Label25.TabIndex = 396
        Me.Label25.Text = "Total Pieces:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(10, 381)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 363
        Me.Label4.Text = "Total Cubes:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(92, 381)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 365
        Me.Label3.Text = "Total Weight:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(794, 240)
        Me.TabControl1.TabIndex = 408
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtEDIASNCode)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.cmbApptTime)
        Me.TabPage1.Controls.Add(Me.dtAppDate)
        Me.TabPage1.Controls.Add(Me.btnUpdateShipmentInvoice)
        Me.TabPage1.Controls.Add(Me.btnPrintLSWithSN)
        Me.TabPage1.Controls.Add(Label26)
        Me.TabPage1.Controls.Add(Me.cmbShipFromLocation)
        Me.TabPage1.Controls.Add(Label24)
        Me.TabPage1.Controls.Add(Me.txtTrailerWeight)
        Me.TabPage1.Controls.Add(Me.btnUnComplete)
        Me.TabPage1.Controls.Add(Me.btnComplete)
        Me.TabPage1.Controls.Add(Label19)
        Me.TabPage1.Controls.Add(Me.cmbPlant)
        Me.TabPage1.Controls.Add(Label27)
        Me.TabPage1.Controls.Add(Label28)
        Me.TabPage1.Controls.Add(Me.txtEditedBy)
        Me.TabPage1.Controls.Add(Me.txtEnteredBy)
        Me.TabPage1.Controls.Add(Me.txtWarehouseLocation)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Label32)
        Me.TabPage1.Controls.Add(Label34)
        Me.TabPage1.Controls.Add(Me.optCollect)
        Me.TabPage1.Controls.Add(Me.optPrepaid)
        Me.TabPage1.Controls.Add(Me.btnNew)
        Me.TabPage1.Controls.Add(Label9)
        Me.TabPage1.Controls.Add(Me.txtSealNo)
        Me.TabPage1.Controls.Add(Label10)
        Me.TabPage1.Controls.Add(Me.txtTrackNo)
        Me.TabPage1.Controls.Add(Label11)
        Me.TabPage1.Controls.Add(Me.txtTrailerNo)
        Me.TabPage1.Controls.Add(Label8)
        Me.TabPage1.Controls.Add(Me.cmbShipMethod)
        Me.TabPage1.Controls.Add(Me.dtShipDate)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtLoadID)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.btnExit)
        Me.TabPage1.Controls.Add(Me.btnSave)
        Me.TabPage1.Controls.Add(Me.dtLoadDate)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.btnPrintLoadSheet)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(786, 214)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Load Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtEDIASNCode
        '
        Me.txtEDIASNCode.Location = New System.Drawing.Point(560, 58)
        Me.txtEDIASNCode.Name = "txtEDIASNCode"
        Me.txtEDIASNCode.Size = New System.Drawing.Size(91, 20)
        Me.txtEDIASNCode.TabIndex = 9
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(476, 61)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 13)
        Me.Label33.TabIndex = 441
        Me.Label33.Text = "EDI ASN Code:"
        '
        'cmbApptTime
        '
        Me.cmbApptTime.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbApptTime.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbApptTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApptTime.FormattingEnabled = True
        Me.cmbApptTime.Location = New System.Drawing.Point(96, 110)
        Me.cmbApptTime.Name = "cmbApptTime"
        Me.cmbApptTime.Size = New System.Drawing.Size(91, 21)
        Me.cmbApptTime.TabIndex = 4
        '
        'dtAppDate
        '
        Me.dtAppDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtAppDate.Location = New System.Drawing.Point(96, 84)
        Me.dtAppDate.Name = "dtAppDate"
        Me.dtAppDate.Size = New System.Drawing.Size(91, 20)
        Me.dtAppDate.TabIndex = 3
        '
        'btnUpdateShipmentInvoice
        '
        Me.btnUpdateShipmentInvoice.Enabled = False
        Me.btnUpdateShipmentInvoice.Location = New System.Drawing.Point(550, 156)
        Me.btnUpdateShipmentInvoice.Name = "btnUpdateShipmentInvoice"
        Me.btnUpdateShipmentInvoice.Size = New System.Drawing.Size(107, 52)
        Me.btnUpdateShipmentInvoice.TabIndex = 438
        Me.btnUpdateShipmentInvoice.Text = "Update Shipment/Invoice"
        Me.btnUpdateShipmentInvoice.UseVisualStyleBackColor = True
        Me.btnUpdateShipmentInvoice.Visible = False
        '
        'btnPrintLSWithSN
        '
        Me.btnPrintLSWithSN.Location = New System.Drawing.Point(663, 127)
        Me.btnPrintLSWithSN.Name = "btnPrintLSWithSN"
        Me.btnPrintLSWithSN.Size = New System.Drawing.Size(107, 25)
        Me.btnPrintLSWithSN.TabIndex = 437
        Me.btnPrintLSWithSN.Text = "Print LS w/SN"
        Me.btnPrintLSWithSN.UseVisualStyleBackColor = True
        Me.btnPrintLSWithSN.Visible = False
        '
        'cmbShipFromLocation
        '
        Me.cmbShipFromLocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbShipFromLocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbShipFromLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShipFromLocation.FormattingEnabled = True
        Me.cmbShipFromLocation.Location = New System.Drawing.Point(286, 84)
        Me.cmbShipFromLocation.Name = "cmbShipFromLocation"
        Me.cmbShipFromLocation.Size = New System.Drawing.Size(178, 21)
        Me.cmbShipFromLocation.TabIndex = 7
        '
        'txtTrailerWeight
        '
        Me.txtTrailerWeight.Location = New System.Drawing.Point(89, 176)
        Me.txtTrailerWeight.Name = "txtTrailerWeight"
        Me.txtTrailerWeight.Size = New System.Drawing.Size(18, 20)
        Me.txtTrailerWeight.TabIndex = 433
        Me.txtTrailerWeight.Visible = False
        '
        'btnUnComplete
        '
        Me.btnUnComplete.Enabled = False
        Me.btnUnComplete.Location = New System.Drawing.Point(663, 183)
        Me.btnUnComplete.Name = "btnUnComplete"
        Me.btnUnComplete.Size = New System.Drawing.Size(107, 25)
        Me.btnUnComplete.TabIndex = 432
        Me.btnUnComplete.Text = "UnComplete"
        Me.btnUnComplete.UseVisualStyleBackColor = True
        '
        'btnComplete
        '
        Me.btnComplete.Enabled = False
        Me.btnComplete.Location = New System.Drawing.Point(663, 156)
        Me.btnComplete.Name = "btnComplete"
        Me.btnComplete.Size = New System.Drawing.Size(107, 25)
        Me.btnComplete.TabIndex = 431
        Me.btnComplete.Text = "Complete"
        Me.btnComplete.UseVisualStyleBackColor = True
        '
        'cmbPlant
        '
        Me.cmbPlant.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbPlant.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbPlant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlant.FormattingEnabled = True
        Me.cmbPlant.Location = New System.Drawing.Point(286, 58)
        Me.cmbPlant.Name = "cmbPlant"
        Me.cmbPlant.Size = New System.Drawing.Size(178, 21)
        Me.cmbPlant.TabIndex = 6
        '
        'txtEditedBy
        '
        Me.txtEditedBy.Enabled = False
        Me.txtEditedBy.Location = New System.Drawing.Point(286, 162)
        Me.txtEditedBy.Name = "txtEditedBy"
        Me.txtEditedBy.Size = New System.Drawing.Size(178, 20)
        Me.txtEditedBy.TabIndex = 426
        '
        'txtEnteredBy
        '
        Me.txtEnteredBy.Enabled = False
        Me.txtEnteredBy.Location = New System.Drawing.Point(286, 136)
        Me.txtEnteredBy.Name = "txtEnteredBy"
        Me.txtEnteredBy.Size = New System.Drawing.Size(178, 20)
        Me.txtEnteredBy.TabIndex = 425
        '
        'txtWarehouseLocation
        '
        Me.txtWarehouseLocation.Location = New System.Drawing.Point(560, 32)
        Me.txtWarehouseLocation.Name = "txtWarehouseLocation"
        Me.txtWarehouseLocation.Size = New System.Drawing.Size(91, 20)
        Me.txtWarehouseLocation.TabIndex = 8
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(476, 35)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(82, 13)
        Me.Label60.TabIndex = 403
        Me.Label60.Text = "Whse Location:"
        '
        'optCollect
        '
        Me.optCollect.AutoSize = True
        Me.optCollect.Checked = True
        Me.optCollect.Location = New System.Drawing.Point(287, 9)
        Me.optCollect.Name = "optCollect"
        Me.optCollect.Size = New System.Drawing.Size(57, 17)
        Me.optCollect.TabIndex = 6
        Me.optCollect.TabStop = True
        Me.optCollect.Text = "Collect"
        Me.optCollect.UseVisualStyleBackColor = True
        '
        'optPrepaid
        '
        Me.optPrepaid.AutoSize = True
        Me.optPrepaid.Location = New System.Drawing.Point(220, 9)
        Me.optPrepaid.Name = "optPrepaid"
        Me.optPrepaid.Size = New System.Drawing.Size(61, 17)
        Me.optPrepaid.TabIndex = 5
        Me.optPrepaid.Text = "Prepaid"
        Me.optPrepaid.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(663, 40)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(107, 25)
        Me.btnNew.TabIndex = 18
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'txtSealNo
        '
        Me.txtSealNo.Location = New System.Drawing.Point(170, 172)
        Me.txtSealNo.Name = "txtSealNo"
        Me.txtSealNo.Size = New System.Drawing.Size(18, 20)
        Me.txtSealNo.TabIndex = 4
        Me.txtSealNo.Visible = False
        '
        'txtTrackNo
        '
        Me.txtTrackNo.Location = New System.Drawing.Point(89, 153)
        Me.txtTrackNo.Name = "txtTrackNo"
        Me.txtTrackNo.Size = New System.Drawing.Size(18, 20)
        Me.txtTrackNo.TabIndex = 5
        Me.txtTrackNo.Visible = False
        '
        'txtTrailerNo
        '
        Me.txtTrailerNo.Location = New System.Drawing.Point(169, 150)
        Me.txtTrailerNo.Name = "txtTrailerNo"
        Me.txtTrailerNo.Size = New System.Drawing.Size(18, 20)
        Me.txtTrailerNo.TabIndex = 3
        Me.txtTrailerNo.Visible = False
        '
        'cmbShipMethod
        '
        Me.cmbShipMethod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbShipMethod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbShipMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShipMethod.FormattingEnabled = True
        Me.cmbShipMethod.Location = New System.Drawing.Point(286, 32)
        Me.cmbShipMethod.Name = "cmbShipMethod"
        Me.cmbShipMethod.Size = New System.Drawing.Size(178, 21)
        Me.cmbShipMethod.TabIndex = 5
        '
        'dtShipDate
        '
        Me.dtShipDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtShipDate.Location = New System.Drawing.Point(96, 58)
        Me.dtShipDate.Name = "dtShipDate"
        Me.dtShipDate.Size = New System.Drawing.Size(91, 20)
        Me.dtShipDate.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 375
        Me.Label6.Text = "Ship Date:"
        '
        'txtLoadID
        '
        Me.txtLoadID.Enabled = False
        Me.txtLoadID.Location = New System.Drawing.Point(96, 6)
        Me.txtLoadID.Name = "txtLoadID"
        Me.txtLoadID.Size = New System.Drawing.Size(91, 20)
        Me.txtLoadID.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 371
        Me.Label5.Text = "Load ID:"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(663, 69)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 25)
        Me.btnExit.TabIndex = 19
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(663, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 25)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'dtLoadDate
        '
        Me.dtLoadDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtLoadDate.Location = New System.Drawing.Point(96, 32)
        Me.dtLoadDate.Name = "dtLoadDate"
        Me.dtLoadDate.Size = New System.Drawing.Size(91, 20)
        Me.dtLoadDate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 361
        Me.Label2.Text = "Load Date:"
        '
        'btnPrintLoadSheet
        '
        Me.btnPrintLoadSheet.Location = New System.Drawing.Point(663, 98)
        Me.btnPrintLoadSheet.Name = "btnPrintLoadSheet"
        Me.btnPrintLoadSheet.Size = New System.Drawing.Size(107, 25)
        Me.btnPrintLoadSheet.TabIndex = 20
        Me.btnPrintLoadSheet.Text = "Print LS"
        Me.btnPrintLoadSheet.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtUnits)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.txtZoneUsageID)
        Me.TabPage3.Controls.Add(Me.txtUnitsRemaining)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.txtUnitsAssigned)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.txtUnitsNeeded)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.btnRemoveZone)
        Me.TabPage3.Controls.Add(Me.btnAddZone)
        Me.TabPage3.Controls.Add(Me.dgZoneUsage)
        Me.TabPage3.Controls.Add(Label12)
        Me.TabPage3.Controls.Add(Me.cmbWarehouseZone)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(786, 214)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Warehouse Zone"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtUnits
        '
        Me.txtUnits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUnits.Location = New System.Drawing.Point(86, 33)
        Me.txtUnits.Name = "txtUnits"
        Me.txtUnits.Size = New System.Drawing.Size(77, 20)
        Me.txtUnits.TabIndex = 392
        Me.txtUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.Location = New System.Drawing.Point(0, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 13)
        Me.Label18.TabIndex = 391
        Me.Label18.Text = "Units:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZoneUsageID
        '
        Me.txtZoneUsageID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtZoneUsageID.Enabled = False
        Me.txtZoneUsageID.Location = New System.Drawing.Point(211, 173)
        Me.txtZoneUsageID.Name = "txtZoneUsageID"
        Me.txtZoneUsageID.Size = New System.Drawing.Size(77, 20)
        Me.txtZoneUsageID.TabIndex = 390
        Me.txtZoneUsageID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUnitsRemaining
        '
        Me.txtUnitsRemaining.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUnitsRemaining.Enabled = False
        Me.txtUnitsRemaining.Location = New System.Drawing.Point(109, 174)
        Me.txtUnitsRemaining.Name = "txtUnitsRemaining"
        Me.txtUnitsRemaining.Size = New System.Drawing.Size(77, 20)
        Me.txtUnitsRemaining.TabIndex = 389
        Me.txtUnitsRemaining.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.Location = New System.Drawing.Point(10, 175)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 17)
        Me.Label17.TabIndex = 388
        Me.Label17.Text = "Units Remaining:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUnitsAssigned
        '
        Me.txtUnitsAssigned.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUnitsAssigned.Enabled = False
        Me.txtUnitsAssigned.Location = New System.Drawing.Point(109, 148)
        Me.txtUnitsAssigned.Name = "txtUnitsAssigned"
        Me.txtUnitsAssigned.Size = New System.Drawing.Size(77, 20)
        Me.txtUnitsAssigned.TabIndex = 387
        Me.txtUnitsAssigned.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.Location = New System.Drawing.Point(23, 151)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 13)
        Me.Label16.TabIndex = 386
        Me.Label16.Text = "Units Assigned:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUnitsNeeded
        '
        Me.txtUnitsNeeded.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUnitsNeeded.Enabled = False
        Me.txtUnitsNeeded.Location = New System.Drawing.Point(109, 122)
        Me.txtUnitsNeeded.Name = "txtUnitsNeeded"
        Me.txtUnitsNeeded.Size = New System.Drawing.Size(77, 20)
        Me.txtUnitsNeeded.TabIndex = 385
        Me.txtUnitsNeeded.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.Location = New System.Drawing.Point(23, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 384
        Me.Label14.Text = "Units Needed:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRemoveZone
        '
        Me.btnRemoveZone.Location = New System.Drawing.Point(199, 59)
        Me.btnRemoveZone.Name = "btnRemoveZone"
        Me.btnRemoveZone.Size = New System.Drawing.Size(107, 25)
        Me.btnRemoveZone.TabIndex = 383
        Me.btnRemoveZone.Text = "Remove"
        Me.btnRemoveZone.UseVisualStyleBackColor = True
        '
        'btnAddZone
        '
        Me.btnAddZone.Location = New System.Drawing.Point(86, 59)
        Me.btnAddZone.Name = "btnAddZone"
        Me.btnAddZone.Size = New System.Drawing.Size(107, 25)
        Me.btnAddZone.TabIndex = 382
        Me.btnAddZone.Text = "Add"
        Me.btnAddZone.UseVisualStyleBackColor = True
        '
        'dgZoneUsage
        '
        Me.dgZoneUsage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgZoneUsage.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgZoneUsage.Location = New System.Drawing.Point(312, 6)
        Me.dgZoneUsage.Name = "dgZoneUsage"
        Me.dgZoneUsage.Size = New System.Drawing.Size(364, 197)
        Me.dgZoneUsage.TabIndex = 381
        '
        'cmbWarehouseZone
        '
        Me.cmbWarehouseZone.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbWarehouseZone.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbWarehouseZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWarehouseZone.FormattingEnabled = True
        Me.cmbWarehouseZone.Location = New System.Drawing.Point(86, 6)
        Me.cmbWarehouseZone.Name = "cmbWarehouseZone"
        Me.cmbWarehouseZone.Size = New System.Drawing.Size(220, 21)
        Me.cmbWarehouseZone.TabIndex = 379
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.txtMemo)
        Me.TabPage2.Controls.Add(Me.txtNotes)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(786, 214)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Notes"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(5, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 13)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "Notes:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(5, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(39, 13)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "Memo:"
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(50, 7)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(722, 20)
        Me.txtMemo.TabIndex = 1
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(50, 37)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(722, 174)
        Me.txtNotes.TabIndex = 0
        '
        'txtStopNumber
        '
        Me.txtStopNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStopNumber.Location = New System.Drawing.Point(786, 26)
        Me.txtStopNumber.Name = "txtStopNumber"
        Me.txtStopNumber.Size = New System.Drawing.Size(87, 20)
        Me.txtStopNumber.TabIndex = 407
        Me.txtStopNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.Location = New System.Drawing.Point(786, 80)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(87, 22)
        Me.btnRemove.TabIndex = 406
        Me.btnRemove.Text = "<"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Location = New System.Drawing.Point(786, 52)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(87, 22)
        Me.btnAdd.TabIndex = 405
        Me.btnAdd.Text = ">"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'dgOrders
        '
        Me.dgOrders.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgOrders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrders.Location = New System.Drawing.Point(3, 112)
        Me.dgOrders.Name = "dgOrders"
        Me.dgOrders.Size = New System.Drawing.Size(870, 588)
        Me.dgOrders.TabIndex = 404
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkOrderDate)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.dtOrderEnd)
        Me.GroupBox1.Controls.Add(Me.dtOrderStart)
        Me.GroupBox1.Controls.Add(Me.chkHideCS)
        Me.GroupBox1.Controls.Add(Me.chkSchedDate)
        Me.GroupBox1.Controls.Add(Me.cmbPlantSearch)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.dtSchedEnd)
        Me.GroupBox1.Controls.Add(Me.dtSchedStart)
        Me.GroupBox1.Controls.Add(Me.txtOrderID)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.chkHideAllocated)
        Me.GroupBox1.Controls.Add(Me.txtCustomer)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtPONumber)
        Me.GroupBox1.Controls.Add(Me.btnFindSO)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(767, 103)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "UnAllocated Orders"
        '
        'chkOrderDate
        '
        Me.chkOrderDate.AutoSize = True
        Me.chkOrderDate.Location = New System.Drawing.Point(191, 46)
        Me.chkOrderDate.Name = "chkOrderDate"
        Me.chkOrderDate.Size = New System.Drawing.Size(81, 17)
        Me.chkOrderDate.TabIndex = 22
        Me.chkOrderDate.Text = "Order Date:"
        Me.chkOrderDate.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(377, 47)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(16, 13)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "to"
        '
        'dtOrderEnd
        '
        Me.dtOrderEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtOrderEnd.Location = New System.Drawing.Point(399, 44)
        Me.dtOrderEnd.Name = "dtOrderEnd"
        Me.dtOrderEnd.Size = New System.Drawing.Size(85, 20)
        Me.dtOrderEnd.TabIndex = 25
        '
        'dtOrderStart
        '
        Me.dtOrderStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtOrderStart.Location = New System.Drawing.Point(286, 44)
        Me.dtOrderStart.Name = "dtOrderStart"
        Me.dtOrderStart.Size = New System.Drawing.Size(85, 20)
        Me.dtOrderStart.TabIndex = 23
        '
        'chkHideCS
        '
        Me.chkHideCS.AutoSize = True
        Me.chkHideCS.Checked = True
        Me.chkHideCS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHideCS.Location = New System.Drawing.Point(419, 72)
        Me.chkHideCS.Name = "chkHideCS"
        Me.chkHideCS.Size = New System.Drawing.Size(65, 17)
        Me.chkHideCS.TabIndex = 6
        Me.chkHideCS.Text = "Hide CS"
        Me.chkHideCS.UseVisualStyleBackColor = True
        '
        'chkSchedDate
        '
        Me.chkSchedDate.AutoSize = True
        Me.chkSchedDate.Location = New System.Drawing.Point(191, 20)
        Me.chkSchedDate.Name = "chkSchedDate"
        Me.chkSchedDate.Size = New System.Drawing.Size(89, 17)
        Me.chkSchedDate.TabIndex = 3
        Me.chkSchedDate.Text = "Sched. Date:"
        Me.chkSchedDate.UseVisualStyleBackColor = True
        '
        'cmbPlantSearch
        '
        Me.cmbPlantSearch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbPlantSearch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbPlantSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlantSearch.FormattingEnabled = True
        Me.cmbPlantSearch.Location = New System.Drawing.Point(563, 18)
        Me.cmbPlantSearch.Name = "cmbPlantSearch"
        Me.cmbPlantSearch.Size = New System.Drawing.Size(198, 21)
        Me.cmbPlantSearch.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(523, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(34, 13)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Plant:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(377, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "to"
        '
        'dtSchedEnd
        '
        Me.dtSchedEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtSchedEnd.Location = New System.Drawing.Point(399, 18)
        Me.dtSchedEnd.Name = "dtSchedEnd"
        Me.dtSchedEnd.Size = New System.Drawing.Size(85, 20)
        Me.dtSchedEnd.TabIndex = 6
        '
        'dtSchedStart
        '
        Me.dtSchedStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtSchedStart.Location = New System.Drawing.Point(286, 18)
        Me.dtSchedStart.Name = "dtSchedStart"
        Me.dtSchedStart.Size = New System.Drawing.Size(85, 20)
        Me.dtSchedStart.TabIndex = 4
        '
        'txtOrderID
        '
        Me.txtOrderID.Location = New System.Drawing.Point(78, 44)
        Me.txtOrderID.Name = "txtOrderID"
        Me.txtOrderID.Size = New System.Drawing.Size(96, 20)
        Me.txtOrderID.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Order ID:"
        '
        'chkHideAllocated
        '
        Me.chkHideAllocated.AutoSize = True
        Me.chkHideAllocated.Checked = True
        Me.chkHideAllocated.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHideAllocated.Location = New System.Drawing.Point(302, 73)
        Me.chkHideAllocated.Name = "chkHideAllocated"
        Me.chkHideAllocated.Size = New System.Drawing.Size(95, 17)
        Me.chkHideAllocated.TabIndex = 9
        Me.chkHideAllocated.Text = "Hide Allocated"
        Me.chkHideAllocated.UseVisualStyleBackColor = True
        '
        'txtCustomer
        '
        Me.txtCustomer.Location = New System.Drawing.Point(78, 70)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Size = New System.Drawing.Size(218, 20)
        Me.txtCustomer.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Customer:"
        '
        'txtPONumber
        '
        Me.txtPONumber.Location = New System.Drawing.Point(78, 18)
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Size = New System.Drawing.Size(96, 20)
        Me.txtPONumber.TabIndex = 0
        '
        'btnFindSO
        '
        Me.btnFindSO.Location = New System.Drawing.Point(681, 63)
        Me.btnFindSO.Name = "btnFindSO"
        Me.btnFindSO.Size = New System.Drawing.Size(80, 31)
        Me.btnFindSO.TabIndex = 7
        Me.btnFindSO.Text = "Find"
        Me.btnFindSO.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "PO Number:"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Location = New System.Drawing.Point(786, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 411
        Me.Label15.Text = "Stop Number"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 7)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgOrders)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnAdd)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnRemove)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtStopNumber)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1680, 703)
        Me.SplitContainer1.SplitterDistance = 876
        Me.SplitContainer1.TabIndex = 412
        '
        'ShipLoadBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1692, 725)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ShipLoadBuilder"
        Me.Text = "Ship Load Builder"
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dgLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dgZoneUsage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
