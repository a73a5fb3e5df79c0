Imports TimeSystem.My.MyProject

''' <summary>
''' Shipping: the Load Navigator and Load Builder (opening a load, Update Shipment/Invoice, the
''' save question on closing), Print Shipping &amp; Serial Labels (ship and serial labels for an
''' order or a load, the label grid, reprint and delete, the messages) and the warehouse zones.
''' </summary>
Public Class ShippingTests

    ''' <summary>
    ''' Load 1 (ship from Second WH, FedEx, prepaid) holds 3 of order SO1's 4 sofas at $50; it was
    ''' completed before (revision 2) with a shipment of 2, an invoice and one scanned serial.
    ''' Load 2 has no lines and no shipment.
    ''' </summary>
    Private Function SeedLoads(ByVal ParamArray permissions() As String) As String
        ' The rows go in this order so that their identity values match the numbers the tests
        ' hard-code. For example, Location 2 is Second WH, Order 1 is SO1, Load 1 is the shipped
        ' load and Load 2 is the empty one. The returned connection string is what every later Sql
        ' and Rows call uses.
        Dim cs = LogIn(permissions)
        ' Later statements refer to earlier rows by ID, such as LoadItems to Loads and Orders, and
        ' ItemSN to CustomerSNLabel, so reordering this list would break those links.
        For Each statement In {
            "INSERT INTO Plants (Name) VALUES ('Plant A')",
            "INSERT INTO Location (Name) VALUES ('Main WH')",
            "INSERT INTO Location (Name) VALUES ('Second WH')",
            "INSERT INTO ShipMethod (Name) VALUES ('FedEx')",
            "INSERT INTO ShipMethod (Name) VALUES ('UPS')",
            "INSERT INTO Term (Name, DueDays) VALUES ('Net 30', 30)",
            "INSERT INTO Customer (Name) VALUES ('Cust One')",
            "INSERT INTO Orders (OrderNumber, CustomerID, TermsID, SubTotal, Tax, Freight, Miscellaneous, MinOrderFee, CCFee) VALUES ('SO1', 1, 1, 200, 16, 25, 5, 3, 2)",
            "INSERT INTO OrderItems (OrderID, Row, ItemID, ItemName, Size1, Size2, Color, Size1ID, Size2ID, ColorID, Quantity, Shipped, PriceEach, CostEach, WeightEach, CubesEach, SeatsEach) VALUES (1, 1, 11, 'Sofa', 'S1', 'S2', 'Red', 21, 31, 41, 4, 2, 50, 20, 100, 30, 3)",
            "INSERT INTO Loads (LoadDate, ShipDate, LocationID, PlantID, ShipMethod, PrePaid, ApptTime, Memo) VALUES ('2026-01-05', '2026-01-06', 2, 1, 'FedEx', 1, '9:30 AM', 'memo1')",
            "INSERT INTO LoadItems (LoadID, OrderID, OrderRow, LoadQty, StopNumber, StyleID, BodyFabricID, PillowFabricID, MiscID) VALUES (1, 1, 1, 3, '1', 11, 21, 31, 41)",
            "INSERT INTO Shipment (LoadID, OrderID, LocationID, ShipDate, Revision) VALUES (1, 1, 2, '2026-01-06', 2)",
            "INSERT INTO ShipmentItems (ShipmentID, OrderID, Row, Qty, ItemID, Size1ID, Size2ID, ColorID) VALUES (1, 1, 1, 2, 11, 21, 31, 41)",
            "INSERT INTO Invoice (OrderID, ShipmentID, LoadID, Revision) VALUES (1, 1, 1, 2)",
            "INSERT INTO LoadCompleteLog (LoadID, Action, Revision) VALUES (1, 'Complete', 2)",
            "INSERT INTO CustomerSNLabel (OrderID, OrderRow, LoadID, LoadItemID, CustomerSN) VALUES (1, 1, 1, 1, 'SN1')",
            "INSERT INTO ItemSN (BCScannedOrderID, BCScannedOrderRow, CustomerSNLabelID) VALUES (1, 1, 1)",
            "INSERT INTO Loads (LoadDate, ShipDate, LocationID, ShipMethod) VALUES ('2026-02-01', '2026-02-02', 1, 'UPS')"}
            Sql(cs, statement)
        Next
        Return cs
    End Function

    ''' <summary>Opens the load from the Load Navigator's row with that load ID.</summary>
    Private Sub OpenLoad(ByVal loadID As Integer)
        ' Screen(Of T) returns the open form of that type, or Nothing once it has closed, which is
        ' what the Assert.Null checks elsewhere depend on.
        With Screen(Of TimeSystem.ShipLoadNavigator)()
            ' Column 0 holds the load ID. First throws when the navigator lists no such load, so a
            ' missing row fails the test here instead of opening some other load.
            .dgItems.CurrentCell = .dgItems.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(0).Value) = loadID).Cells(0)
            .btnOpen.PerformClick()
        End With
    End Sub

    <Fact>
    Public Sub LoadNavigatorListsTheLoadsAndOpensOneInTheLoadBuilder()
        SeedLoads("Load Navigator")
        OnUi(Sub()
                 Forms.MDI.LoadNavigatorToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.ShipLoadNavigator)()
                     ' Load 2 is listed before load 1. Both its ID and its load date are higher,
                     ' so either sort key would give this order.
                     Assert.Equal({"2", "1"}, .dgItems.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()))
                     ' Row index 1 is load 1 after the sort. Its plant and location cells show the
                     ' names looked up from PlantID 1 and LocationID 2, not the raw IDs.
                     Assert.Equal({"1", "FedEx", "Plant A", "Second WH", "1", "1"}, {0, 3, 4, 5, 6, 7}.Select(Function(i) .dgItems.Rows(1).Cells(i).Value.ToString()))
                 End With
                 OpenLoad(1)
                 With Screen(Of TimeSystem.ShipLoadBuilder)()
                     Assert.Same(Forms.MDI, .MdiParent)
                     Assert.Equal("1", .txtLoadID.Text)
                     ' The totals are the load quantity times each per-item figure: 3 × 30 cubes =
                     ' 90, 3 × 100 weight = 300 and 3 × 3 seats = 9. Pieces is the load quantity
                     ' 3, not the order quantity 4.
                     Assert.Equal({"FedEx", "Second WH", "Plant A", "9:30 AM", "memo1", "3", "90", "300", "9"},
                                  {.cmbShipMethod.Text, .cmbShipFromLocation.Text, .cmbPlant.Text, .cmbApptTime.Text, .txtMemo.Text, .txtTotalPieces.Text, .txtTotalCubes.Text, .txtTotalWeight.Text, .txtTotalSeats.Text})
                     Assert.True(.optPrepaid.Checked)
                     Assert.Equal(New Date(2026, 1, 5), .dtLoadDate.Value.Date)
                     Assert.Equal(New Date(2026, 1, 6), .dtShipDate.Value.Date)
                     ' Cell 9 shows the load quantity 3 rather than the order line's 4 or its 2
                     ' already shipped.
                     Assert.Equal({"1", "1", "Cust One", "Sofa", "Red", "3"}, {2, 3, 4, 5, 8, 9}.Select(Function(i) .dgLoad.Rows(0).Cells(i).Value.ToString()))
                     ' Load 1 already has a Shipment row, which is what makes Update
                     ' Shipment/Invoice available.
                     Assert.True(.btnUpdateShipmentInvoice.Visible AndAlso .btnUpdateShipmentInvoice.Enabled)
                 End With
                 ' A load not shipped yet has nothing to update.
                 OpenLoad(2)
                 With Screen(Of TimeSystem.ShipLoadBuilder)()
                     Assert.Equal("UPS", .cmbShipMethod.Text)
                     Assert.Equal(0, .dgLoad.Rows.Count)
                     ' Load 2 has no shipment, so the button is both hidden and disabled.
                     Assert.False(.btnUpdateShipmentInvoice.Visible OrElse .btnUpdateShipmentInvoice.Enabled)
                 End With
             End Sub)
        ' Messages collects every message box the program showed, as "caption: text". An empty
        ' list means the whole flow ran without a prompt or an error.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub UpdateShipmentInvoiceRewritesTheShipmentAndInvoiceMovesStockAndPrints()
        Dim cs = SeedLoads("Load Navigator")
        ' Print jobs are written as .prn files under this folder. A fresh GUID-named folder keeps
        ' the four-job count below free of files from other tests.
        RawPrinterHelper.SpoolFolder = Path.Combine(WorkFolder, "spool-ship-" & Guid.NewGuid().ToString("N"))
        OnUi(Sub()
                 Forms.MDI.LoadNavigatorToolStripMenuItem.PerformClick()
                 OpenLoad(1)
                 With Screen(Of TimeSystem.ShipLoadBuilder)()
                     ' The tracking number typed here is what ends up in Shipment.TrackNumber.
                     .txtTrackNo.Text = "TRK9"
                     .btnUpdateShipmentInvoice.PerformClick()
                 End With
             End Sub)
        Assert.Empty(Messages)
        ' The update is logged as revision 3, one above the revision 2 that the seeded Complete
        ' entry and Shipment carry.
        Assert.Equal("3", Sql(cs, "SELECT Revision FROM LoadCompleteLog WHERE Action = 'Update'").ToString())
        ' 3 sofas at $50, tax 16 * 150/200, and the order's freight 25, misc 5, min fee 3, card fee 2.
        Dim shipment = Rows(cs, "SELECT * FROM Shipment").Rows.Cast(Of DataRow)().Single()
        ' Tax is 16 × 150 / 200 = 12 and Total is 150 + 12 + 25 + 5 + 3 + 2 = 197. TotalCost is 3
        ' × 20 = 60, the cubes, weight and seats match the builder's totals, and LocationID 2 is
        ' the load's ship-from.
        Assert.Equal({"150", "12", "197", "90", "300", "60", "9", "FedEx", "TRK9", "3", "2"},
                     {"SubTotal", "Tax", "Total", "Cubes", "Weight", "TotalCost", "SMSeats", "ShipMethod", "TrackNumber", "Revision", "LocationID"}.Select(Function(c) shipment(c).ToString()))
        ' The seeded item row of 2 is replaced, not added to; otherwise the sum would read 5.
        Assert.Equal("3", Sql(cs, "SELECT SUM(Qty) FROM ShipmentItems WHERE ShipmentID = 1").ToString())
        ' The item name is filled from the order line even though the seeded ShipmentItems row had
        ' none.
        Assert.Equal("Sofa", Sql(cs, "SELECT ItemName FROM ShipmentItems").ToString())
        ' The old 2 go back into stock and the 3 on the load come out, at the load's location.
        Assert.Equal({"2|2", "2|-3"}, Rows(cs, "SELECT LocationID, Qty FROM InventoryTransaction ORDER BY ID").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString()))
        ' The scanned serial, seeded without a shipment, is now tied to shipment 1.
        Assert.Equal("1", Sql(cs, "SELECT ShipmentID FROM ItemSN").ToString())
        ' Shipped ends at 3, not 2 + 3 = 5, because the old shipment's 2 are backed out before the
        ' load's 3 are applied.
        Assert.Equal("3", Sql(cs, "SELECT Shipped FROM OrderItems").ToString())
        Dim invoice = Rows(cs, "SELECT * FROM Invoice").Rows(0)
        Assert.Equal({"197", "150", "12", "25", "Net 30", "30", "3", "True"},
                     {"Total", "Subtotal", "Tax", "Freight", "TermsName", "TermDueDays", "Revision", "NeedsUpdated"}.Select(Function(c) invoice(c).ToString()))
        ' The due date is the ship date plus the term's DueDays: 2026-01-06 + 30 days =
        ' 2026-02-05.
        Assert.Equal(New Date(2026, 2, 5), CDate(invoice("DueDate")).Date)
        ' A single master BOL row is written, linking master BOL 1 to a BOL list holding just the
        ' shipment's BOL 1.
        Assert.Equal("1|1", Rows(cs, "SELECT MasterBOL, BOLList FROM MasterBOL").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString()).Single())
        ' Two packing slips in one job, the shipment's BOL, the invoice, then the master BOL.
        Dim jobs = Directory.GetFiles(RawPrinterHelper.SpoolFolder, "*.prn", SearchOption.AllDirectories).OrderBy(Function(f) Path.GetFileName(f)).Select(AddressOf File.ReadAllText).ToList()
        ' Each job's first line, up to the carriage return, names the report it came from.
        Assert.Equal({"crptPackingSlipReport", "crptBOLReport", "crptInvoiceReport", "crptBOLReport"}, jobs.Select(Function(j) j.Substring(0, j.IndexOf(vbCr))))
        ' Splitting on the form-feed character gives two parts, one per packing slip in that job.
        Assert.Equal(2, jobs(0).Split(vbFormFeed(0)).Length)
    End Sub

    <Fact>
    Public Sub UpdateShipmentInvoiceAfterAChangeOfShipFromReturnsTheOldStockToItsOwnLocation()
        Dim cs = SeedLoads("Load Navigator")
        RawPrinterHelper.SpoolFolder = Path.Combine(WorkFolder, "spool-ship-" & Guid.NewGuid().ToString("N"))
        OnUi(Sub()
                 Forms.MDI.LoadNavigatorToolStripMenuItem.PerformClick()
                 OpenLoad(1)
                 With Screen(Of TimeSystem.ShipLoadBuilder)()
                     ' The ship-from is switched to Main WH (location 1) before the update, while
                     ' the existing shipment still records location 2.
                     .cmbShipFromLocation.SelectedIndex = .cmbShipFromLocation.FindStringExact("Main WH")
                     .btnUpdateShipmentInvoice.PerformClick()
                 End With
             End Sub)
        Assert.Empty(Messages)
        ' The old 2 go back to location 2, where they were shipped from, and the new 3 come out of
        ' location 1.
        Assert.Equal({"2|2", "1|-3"}, Rows(cs, "SELECT LocationID, Qty FROM InventoryTransaction ORDER BY ID").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString()))
    End Sub

    <Fact>
    Public Sub ClosingTheLoadBuilderWithChangesAsksToSave()
        ' Only the Load Builder permission is granted here, and the builder is opened straight
        ' from the menu with a new, empty load.
        Dim cs = SeedLoads("Load Builder")
        OnUi(Sub()
                 Forms.MDI.LoadBuilderToolStripMenuItem.PerformClick()
                 Dim builder = Screen(Of TimeSystem.ShipLoadBuilder)()
                 ' The ship methods come from the ShipMethod table and the ship-from list from
                 ' Location, each in its seeded order.
                 Assert.Equal({"FedEx", "UPS"}, builder.cmbShipMethod.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
                 Assert.Equal({"Main WH", "Second WH"}, builder.cmbShipFromLocation.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
                 Assert.Equal(48, builder.cmbApptTime.Items.Count)
                 ' The order search starts one month before today.
                 Assert.Equal(Today.AddMonths(-1), builder.dtOrderStart.Value.Date)
                 ' Changing the ship method marks the load as changed, so Exit asks the save
                 ' question.
                 builder.cmbShipMethod.SelectedIndex = 1
                 ' Answers supplies the reply the next message box returns. Cancel leaves the
                 ' builder open with nothing saved.
                 Answers.Enqueue("Cancel")
                 builder.btnExit.PerformClick()
                 Assert.False(builder.IsDisposed)
                 ' The save inserts the new load as load 3, since loads 1 and 2 are seeded.
                 builder.btnSave.PerformClick()
                 builder.txtMemo.Text = "new load"
                 builder.cmbShipMethod.SelectedIndex = 0
                 ' With Yes, Exit saves before closing. The second "Load 3" message shows it
                 ' updates the same load rather than adding another.
                 Answers.Enqueue("Yes")
                 builder.btnExit.PerformClick()
                 Assert.Null(Screen(Of TimeSystem.ShipLoadBuilder)())
             End Sub)
        Dim question = "Save Load: The load has changes that have not been saved. Do you want to save them?"
        Assert.Equal({question, "Load Saved: Load 3 has been saved.", question, "Load Saved: Load 3 has been saved."}, Messages)
        ' Single confirms one row for the memo. LocationID 1 was never picked, so it is the
        ' builder's default, and EnteredBy is the logged-in user.
        Assert.Equal("FedEx|1|tester", Rows(cs, "SELECT ShipMethod, LocationID, EnteredBy FROM Loads WHERE Memo = 'new load'").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString() & "|" & r(2).ToString()).Single())
    End Sub

    <Fact>
    Public Sub PrintLoadSheetSendsTheLoadsLinesToThePrinter()
        SeedLoads("Load Navigator")
        RawPrinterHelper.SpoolFolder = Path.Combine(WorkFolder, "spool-ls-" & Guid.NewGuid().ToString("N"))
        OnUi(Sub()
                 Forms.MDI.LoadNavigatorToolStripMenuItem.PerformClick()
                 OpenLoad(1)
                 Screen(Of TimeSystem.ShipLoadBuilder)().btnPrintLoadSheet.PerformClick()
             End Sub)
        Assert.Empty(Messages)
        Dim job = Directory.GetFiles(RawPrinterHelper.SpoolFolder, "*.prn", SearchOption.AllDirectories).Select(AddressOf File.ReadAllText).Single()
        Assert.StartsWith("crptLoadSheetReport", job)
        ' The spooled load sheet writes each line's fields separated by " | ", including the load
        ' quantity 3 and the item's name, sizes and color.
        Assert.Contains(" | 3 | 1 | 1 | Sofa | S1 | S2 | Red | ", job)
    End Sub

    ''' <summary>
    ''' Order 1 (EDI, ship to Dest 75099) asks for 2 Chairs, shipped from Omaha; its customer's serial
    ''' template is GRP and the company's default ship label is template 1.
    ''' </summary>
    Private Function SeedOrder(ByVal ParamArray permissions() As String) As String
        ' Print Shipping Labels is always granted, and any extra permissions a test needs are
        ' added after it.
        Dim cs = LogIn({"Time System - Print Shipping Labels"}.Concat(permissions).ToArray())
        ' The label formats are ZPL text with #Table.Field# tags, which the program replaces with
        ' the order's, location's, item's and load's values.
        For Each statement In {
            "INSERT INTO Location (Name, Address1, City, State, Zip) VALUES ('Main WH', '1 Road', 'Omaha', 'NE', '68101')",
            "INSERT INTO Location (Name, Address1, City, State, Zip) VALUES ('Second WH', '2 Road', 'Dallas', 'TX', '75201')",
            "INSERT INTO ShipLabelFormat (LabelData) VALUES ('^XA^FD#Orders.OrderNumber#|#Orders.ShipTo#|#Orders.ShipToZip#|#Location.City#|#OrderItems.ItemName#|#ItemCategory.Name#^XZ')",
            "INSERT INTO CustomerGroupField (Name, LabelData, SNStart, SNEnd, SNNext) VALUES ('GRP', '^XA^FD#CustomerSN#|#CartonNumber#/#CartonCount#|#Orders.ShipToZip5#|#Loads.ShipMethod#^XZ', 0, 0, 0)",
            "INSERT INTO Customer (Name, CustomerGroupField) VALUES ('Cust Two', 'GRP')",
            "INSERT INTO Orders (OrderNumber, CustomerID, ShipTo, ShipToZip, LocationID, OrderSource, ShipMethod) VALUES ('SO2', 1, 'Dest', '75099-1234', 1, 'EDI', 'UPS')",
            "INSERT INTO OrderItems (OrderID, Row, ItemID, ItemName, Size1, Size2, Color, Size1ID, Size2ID, ColorID, Quantity, Shipped) VALUES (1, 1, 11, 'Chair', 'S1', 'S2', 'Blue', 21, 31, 41, 2, 0)",
            "INSERT INTO ItemCategory (Name) VALUES ('Seating')",
            "INSERT INTO Item (ID, Name, CategoryID) VALUES (11, 'Chair', 1)"}
            Sql(cs, statement)
        Next
        OnUi(Sub()
                 ' These company settings live on the main window, so they are set on the UI
                 ' thread. The three SSCC parts become the prefix of every EDI serial.
                 Forms.MDI.DefaultShippingLabelID = 1
                 Forms.MDI.SSCC_AppIdentifier = "00"
                 Forms.MDI.SSCC_ExensionDigit = "0"
                 Forms.MDI.SSCC_CompanyPrefix = "0614141"
             End Sub)
        ' Each seeded order gets its own spool folder, so Spooled sees only this test's label
        ' jobs.
        RawPrinterHelper.SpoolFolder = Path.Combine(WorkFolder, "spool-labels-" & Guid.NewGuid().ToString("N"))
        Return cs
    End Function

    ''' <summary>Opens Print Labels from the menu with both label printers chosen and both label kinds ticked.</summary>
    Private Function OpenPrintLabels() As TimeSystem.PrintLabels
        Forms.MDI.PrintLabelsToolStripMenuItem.PerformClick()
        Dim labels = Screen(Of TimeSystem.PrintLabels)()
        ' Each printer name is added to its list before being chosen. Spooled later finds that
        ' printer's jobs by the same name.
        labels.cmbLabelPrinterShipping.Items.Add("ZebraShip")
        labels.cmbLabelPrinterShipping.Text = "ZebraShip"
        labels.cmbLabelPrinterSerial.Items.Add("ZebraSerial")
        labels.cmbLabelPrinterSerial.Text = "ZebraSerial"
        labels.chkShippingLabels.Checked = True
        labels.chkSerialLabels.Checked = True
        Return labels
    End Function

    Private Function Spooled(ByVal printer As String) As String()
        ' PrinterFolder gives the per-printer subfolder of the spool folder. No folder means the
        ' printer never got a job, so an empty array is returned.
        Dim folder = RawPrinterHelper.PrinterFolder(printer)
        If Not Directory.Exists(folder) Then Return {}
        ' Each file is one print job, and name order is spool order.
        Return Directory.GetFiles(folder).OrderBy(Function(f) Path.GetFileName(f)).Select(AddressOf File.ReadAllText).ToArray()
    End Function

    <Fact>
    Public Sub PrintLabelsForAnOrderSendsFilledShipAndSerialLabels()
        Dim cs = SeedOrder()
        OnUi(Sub()
                 With OpenPrintLabels()
                     .txtOrderID.Text = "1"
                     .btnPrint.PerformClick()
                     ' A successful print clears the order ID, ready for the next entry.
                     Assert.Equal("", .txtOrderID.Text)
                     ' Labels on file show in the grid; a second print makes no new serial labels.
                     .txtOrderID.Text = "1"
                     ' Only serial labels are ticked for the second print. The order's two serial
                     ' labels already exist, so they are listed with carton numbers 1 and 2 and no
                     ' new ones are made, as the count of two rows below shows.
                     .chkShippingLabels.Checked = False
                     .btnPrint.PerformClick()
                     Assert.Equal({"1", "2"}, .dgLabels.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(6).Value.ToString()))
                 End With
             End Sub)
        Assert.Empty(Messages)
        Dim shipLabel = "^XA^FDSO2|Dest|75099-1234|Omaha|Chair|Seating^XZ"
        ' Quantity 2 gives two copies of the ship label in a single job. The city Omaha comes from
        ' the order's location 1, and Seating comes from the item's category.
        Assert.Equal({shipLabel & shipLabel}, Spooled("ZebraShip"))
        ' EDI serials are SSCCs: AI 00, extension 0, company prefix, the label ID in 9 digits, GS1 check digit.
        Dim serials = {"00006141410000000012", "00006141410000000029"}
        Assert.Equal(serials, Rows(cs, "SELECT CustomerSN FROM CustomerSNLabel ORDER BY ID").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
        ' #Orders.ShipToZip5# takes the first five characters of 75099-1234. With no load,
        ' #Loads.ShipMethod# is filled with the order's own ship method, UPS.
        Dim labels = {"^XA^FD" & serials(0) & "|1/2|75099|UPS^XZ", "^XA^FD" & serials(1) & "|2/2|75099|UPS^XZ"}
        ' Both serial labels go to the printer as one concatenated job.
        Assert.Equal({String.Concat(labels)}, Spooled("ZebraSerial"))
        ' Each label's filled ZPL is stored so that a reprint can resend it unchanged.
        Assert.Equal(labels, Rows(cs, "SELECT ZPLData FROM CustomerSNLabel ORDER BY ID").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
        ' Every label row records the printing user and the order's carton count of 2.
        Assert.Equal("tester|2", Rows(cs, "SELECT PrintedBy, CartonCount FROM CustomerSNLabel").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString()).Distinct().Single())
        ' An order with no location row still gets its ship label, with the location tags empty.
        Sql(cs, "UPDATE Orders SET LocationID = NULL")
        OnUi(Sub()
                 With Screen(Of TimeSystem.PrintLabels)()
                     .chkShippingLabels.Checked = True
                     .chkSerialLabels.Checked = False
                     .txtOrderID.Text = "1"
                     .btnPrint.PerformClick()
                 End With
             End Sub)
        Assert.Empty(Messages)
        Dim noLocation = "^XA^FDSO2|Dest|75099-1234||Chair|Seating^XZ"
        ' The second print appends a new job, so the earlier one is still there. #Location.City#
        ' is empty because the order has no location row to join.
        Assert.Equal({shipLabel & shipLabel, noLocation & noLocation}, Spooled("ZebraShip"))
    End Sub

    <Fact>
    Public Sub PrintLabelsForAScannedLoadSheetOnEnterPrintsWhatTheLoadStillShips()
        Dim cs = SeedOrder()
        ' Load 2 from Dallas carries the 2 chairs, of which 1 has shipped on this load already.
        Sql(cs, "INSERT INTO Loads (LocationID, ShipMethod) VALUES (1, 'UPS')")
        Sql(cs, "INSERT INTO Loads (LocationID, ShipMethod) VALUES (2, 'FedEx')")
        Sql(cs, "INSERT INTO LoadItems (LoadID, OrderID, OrderRow, LoadQty, StopNumber) VALUES (2, 1, 1, 2, '3')")
        Sql(cs, "INSERT INTO Shipment (LoadID, OrderID) VALUES (2, 1)")
        Sql(cs, "INSERT INTO ShipmentItems (ShipmentID, OrderID, Row, Qty) VALUES (1, 1, 1, 1)")
        ' The serial template now uses load and stop tags, so the label shows which load and stop
        ' it belongs to.
        Sql(cs, "UPDATE CustomerGroupField SET LabelData = '^XA^FD#Loads.ID#-#LoadItems.StopNumber#|#CartonNumber#/#CartonCount#|#Loads.ShipMethod#^XZ'")
        OnUi(Sub()
                 With OpenPrintLabels()
                     ' The scanned load sheet text must name load 2, since that is the load the
                     ' labels below are printed for.
                     .txtLoadID.Text = "LS2$20260106"
                     ' The protected OnKeyPress is invoked through reflection to raise KeyPress as
                     ' a real Enter key would, because a text box has no PerformClick for keys.
                     GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.txtLoadID, {New KeyPressEventArgs(ChrW(Keys.Return))})
                     Assert.Equal("", .txtLoadID.Text)
                 End With
             End Sub)
        Assert.Empty(Messages)
        ' Only one ship label prints, the load's 2 less the 1 already shipped on it. The city is
        ' Dallas, from the load's location 2, not the order's Omaha.
        Assert.Equal({"^XA^FDSO2|Dest|75099-1234|Dallas|Chair|Seating^XZ"}, Spooled("ZebraShip"))
        ' Load 2, stop 3, carton 1 of 1, with FedEx taken from the load rather than the order's
        ' UPS.
        Assert.Equal({"^XA^FD2-3|1/1|FedEx^XZ"}, Spooled("ZebraSerial"))
        ' The new serial label is tied to load 2 and its load item 1.
        Assert.Equal("2|1", Rows(cs, "SELECT LoadID, LoadItemID FROM CustomerSNLabel").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString()).Single())
    End Sub

    <Fact>
    Public Sub SerialNumbersComeFromTheCustomerRangeThenFromTheRFCodes()
        Dim cs = SeedOrder()
        ' Last used 99, range ends at 101: the order's 4 cartons get 100, 101 and the one RF code; the fourth gets none.
        Sql(cs, "UPDATE CustomerGroupField SET SNStart = 100, SNEnd = 101, SNNext = 99")
        Sql(cs, "UPDATE OrderItems SET Quantity = 4")
        Sql(cs, "INSERT INTO EDI_RFI (OrderID, Row, RFCode) VALUES (1, 1, 'RF1')")
        OnUi(Sub()
                 With OpenPrintLabels()
                     .chkShippingLabels.Checked = False
                     .txtOrderID.Text = "1"
                     .btnPrint.PerformClick()
                 End With
             End Sub)
        Assert.Empty(Messages)
        ' Serials 100 and 101 take cartons 1 and 2, and the RF code takes carton 3. The fourth
        ' carton gets no label because both sources are used up.
        Assert.Equal({"100|1", "101|2", "RF1|3"}, Rows(cs, "SELECT CustomerSN, CartonNumber FROM CustomerSNLabel ORDER BY ID").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString()))
        ' SNNext is left at the last number issued, 101.
        Assert.Equal("101", Sql(cs, "SELECT SNNext FROM CustomerGroupField").ToString())
        ' The RF code is marked used by pointing it at serial label 3.
        Assert.Equal("3", Sql(cs, "SELECT SerialLabelID FROM EDI_RFI").ToString())
        ' The carton count stays 4 even though only three labels print.
        Assert.Equal({"^XA^FD100|1/4|75099|UPS^XZ^XA^FD101|2/4|75099|UPS^XZ^XA^FDRF1|3/4|75099|UPS^XZ"}, Spooled("ZebraSerial"))
    End Sub

    <Fact>
    Public Sub ReprintAndDeleteSerialLabelsEachNeedTheirPermission()
        Dim cs = SeedOrder("Time System - Reprint Serial Labels", "Time System - Delete Serial Labels")
        ' Label 2 has been scanned at shipping (an ItemSN points at it); label 1 has an RF code.
        Sql(cs, "INSERT INTO CustomerSNLabel (OrderID, OrderRow, LoadID, LoadItemID, CustomerSN, ZPLData) VALUES (1, 1, 0, 0, 'A1', '^XA^FDA1^XZ')")
        Sql(cs, "INSERT INTO CustomerSNLabel (OrderID, OrderRow, LoadID, LoadItemID, CustomerSN, ZPLData) VALUES (1, 1, 0, 0, 'A2', '^XA^FDA2^XZ')")
        ' An ItemSN row pointing at label 2 is what marks that label as scanned at shipping.
        Sql(cs, "INSERT INTO ItemSN (CustomerSNLabelID) VALUES (2)")
        Sql(cs, "INSERT INTO EDI_RFI (OrderID, Row, RFCode, SerialLabelID) VALUES (1, 1, 'RF1', 1)")
        OnUi(Sub()
                 With OpenPrintLabels()
                     .chkShippingLabels.Checked = False
                     ' With neither kind ticked, Print only lists the order's labels already on
                     ' file.
                     .chkSerialLabels.Checked = False
                     .txtOrderID.Text = "1"
                     .btnPrint.PerformClick()
                     Assert.Equal(2, .dgLabels.Rows.Count)
                     .dgLabels.SelectAll()
                     Answers.Enqueue("Yes")
                     ' Yes confirms the reprint. Each selected label's stored ZPL is sent again.
                     .btnReprintSerialLabels.PerformClick()
                     Answers.Enqueue("Yes")
                     ' Label 1 is deleted. Label 2 is kept because an ItemSN points at it, which
                     ' is why the third message appears.
                     .btnDeleteLabels.PerformClick()
                     Assert.Equal({"2"}, .dgLabels.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()))
                     .btnExit.PerformClick()
                 End With
             End Sub)
        Assert.Equal({"Reprint Confirmation: Are you sure you want to reprint all of the selected Serial Labels?",
                      "Delete Confirmation: This cannot be undone, are you sure you want to delete the selected serial labels?",
                      ": One or more Labels could not be deleted because they have already been scanned at shipping."}, Messages)
        ' Both reprints reach the serial printer. They are compared after sorting because their
        ' spool order is not checked.
        Assert.Equal({"^XA^FDA1^XZ", "^XA^FDA2^XZ"}, Spooled("ZebraSerial").OrderBy(Function(s) s))
        ' Only label 2 remains, with its reprint counted once and the reprinting user recorded.
        Assert.Equal("2|1|tester", Rows(cs, "SELECT ID, ReprintCount, ReprintBy FROM CustomerSNLabel").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString() & "|" & r(2).ToString()).Single())
        ' Deleting label 1 resets its RF code's SerialLabelID to 0, freeing the code for a later
        ' label.
        Assert.Equal("0", Sql(cs, "SELECT SerialLabelID FROM EDI_RFI").ToString())
        ' Without the permissions both buttons are off.
        Sql(cs, "DELETE FROM UserPermission WHERE PermissionName <> 'Time System - Print Shipping Labels'")
        OnUi(Sub()
                 Forms.MDI.PrintLabelsToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.PrintLabels)()
                     Assert.False(.btnReprintSerialLabels.Enabled)
                     Assert.False(.btnDeleteLabels.Enabled)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub PrintLabelsNeedsOneIdAndAPrinterForEachTickedKind()
        Dim cs = SeedOrder()
        OnUi(Sub()
                 With OpenPrintLabels()
                     ' Neither ID is entered, so this is the first refusal.
                     .btnPrint.PerformClick()
                     .txtOrderID.Text = "1"
                     ' Entering both an order and a load ID is refused too, and both boxes are
                     ' cleared.
                     .txtLoadID.Text = "1"
                     .btnPrint.PerformClick()
                     Assert.Equal("", .txtOrderID.Text & .txtLoadID.Text)
                     .txtOrderID.Text = "1"
                     ' Serial labels are still ticked but no serial printer is chosen, which gives
                     ' the third refusal.
                     .cmbLabelPrinterSerial.SelectedIndex = -1
                     .btnPrint.PerformClick()
                 End With
             End Sub)
        Dim invalid = "Invalid Selection: You must enter an Order ID or Load ID and select Shipping and Serial Label Printers."
        Assert.Equal({invalid, invalid, invalid}, Messages)
        Assert.Empty(Spooled("ZebraShip"))
        ' None of the refused prints spooled a label or created a serial label.
        Assert.Equal("0", Sql(cs, "SELECT COUNT(*) FROM CustomerSNLabel").ToString())
    End Sub

    <Fact>
    Public Sub WarehouseZoneEntryInsertsUpdatesAndPicksAZone()
        Dim cs = LogIn("Warehouse Zone Entry/Edit")
        Sql(cs, "INSERT INTO Plants (Name) VALUES ('Plant A')")
        Sql(cs, "INSERT INTO Plants (Name) VALUES ('Plant B')")
        Sql(cs, "INSERT INTO WarehouseZone (Name, Description, Size, MinUsage, Type, PlantID, InActive, EnteredBy, EditedBy) VALUES ('Zone 1', 'First', 100, 10, 'Load', 2, 0, 'seed', 'seed')")
        OnUi(Sub()
                 Forms.MDI.WarehouseZoneEntryEditToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.WarehouseZoneEntryEdit)()
                     .btnNew.PerformClick()
                     .txtName.Text = "Zone 2"
                     .txtDescription.Text = "Dock"
                     .txtSize.Text = "50"
                     .txtMin.Text = "5"
                     .cmbType.Text = "Stock"
                     ' Index 0 is Plant A, stored as PlantID 1.
                     .cmbPlant.SelectedIndex = 0
                     .btnSave.PerformClick()
                     ' The insert gives ID 2, after the seeded zone 1.
                     Assert.Equal("2", .txtID.Text)
                     ' The zone list is refreshed and shows the zone just saved.
                     Assert.Equal("Zone 2", .cmbItem.Text)
                     .txtDescription.Text = "Dock East"
                     .chkInActive.Checked = True
                     ' The second save updates zone 2 in place; the final table has only two rows.
                     .btnSave.PerformClick()
                     ' Picking zone 1 from the list reloads all of its fields, including Plant B
                     ' from PlantID 2.
                     .cmbItem.SelectedIndex = 0
                     Assert.Equal({"1", "Zone 1", "First", "100", "10", "Load", "Plant B"}, {.txtID.Text, .txtName.Text, .txtDescription.Text, .txtSize.Text, .txtMin.Text, .cmbType.Text, .cmbPlant.Text})
                     .btnNew.PerformClick()
                     Assert.Equal("", .txtID.Text & .txtName.Text & .cmbType.Text)
                     .txtName.Text = "No type"
                     ' A name without a type is refused with the Required Information message, and
                     ' nothing is inserted.
                     .btnSave.PerformClick()
                     .btnExit.PerformClick()
                 End With
                 Assert.Null(Screen(Of TimeSystem.WarehouseZoneEntryEdit)())
             End Sub)
        Assert.Equal({"Required Information: You must enter a Name and Type before saving."}, Messages)
        Assert.Equal({"Zone 1|First|Load|2|False", "Zone 2|Dock East|Stock|1|True"},
                     Rows(cs, "SELECT Name, Description, Type, PlantID, InActive FROM WarehouseZone ORDER BY ID").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) v.ToString()))))
        Assert.Equal("50|5|tester", Rows(cs, "SELECT Size, MinUsage, EnteredBy FROM WarehouseZone WHERE ID = 2").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) v.ToString()))).Single())
    End Sub

    <Fact>
    Public Sub WarehouseZoneNavigatorListsTheZonesAndOpensOne()
        Dim cs = LogIn("Warehouse Zone Navigator")
        Sql(cs, "INSERT INTO Plants (Name) VALUES ('Plant A')")
        Sql(cs, "INSERT INTO WarehouseZone (Name, Description, Size, MinUsage, Type, PlantID, InActive, EnteredBy, EditedBy) VALUES ('Zone B', 'Back', 80, 8, 'Mixed', 1, 0, 'seed', 'seed')")
        ' Zone A is inactive, yet the navigator still lists it.
        Sql(cs, "INSERT INTO WarehouseZone (Name, Description, Size, MinUsage, Type, PlantID, InActive, EnteredBy, EditedBy) VALUES ('Zone A', 'Front', 100, 10, 'Load', 1, 1, 'seed', 'seed')")
        OnUi(Sub()
                 Forms.MDI.WarehouseZoneNavigatorToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.WarehouseZoneNavigator)()
                     ' The zones are listed by name, so Zone A comes before Zone B even though it
                     ' was inserted later.
                     Assert.Equal({"Zone A", "Zone B"}, .dgItems.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value.ToString()))
                     Assert.Equal({"2", "Zone A", "Front", "Load", "Plant A", "100", "10", "True"}, .dgItems.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value.ToString()))
                     ' Row index 1 is Zone B, whose ID is 1.
                     .dgItems.CurrentCell = .dgItems.Rows(1).Cells(0)
                     .btnOpen.PerformClick()
                 End With
                 With Screen(Of TimeSystem.WarehouseZoneEntryEdit)()
                     Assert.Same(Forms.MDI, .MdiParent)
                     ' The zone list on the entry screen also shows the zone that was opened.
                     Assert.Equal({"1", "Zone B", "Back", "Mixed", "Plant A", "Zone B"}, {.txtID.Text, .txtName.Text, .txtDescription.Text, .cmbType.Text, .cmbPlant.Text, .cmbItem.Text})
                 End With
             End Sub)
        Assert.Empty(Messages)
    End Sub

End Class
