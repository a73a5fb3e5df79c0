Imports TimeSystem.My.MyProject
Imports TimeSystemReportingClass

''' <summary>
''' The shipping, EDI and production reports previewed from their menu items and screens through
''' ReportProcessQueue, and Reporting's print, dataset, viewer and PDF outputs called directly.
''' </summary>
Public Class ReportTests

    <Fact>
    Public Sub BolReportPreviewsOneShipmentWithoutTheInvoiceTotal()
        ' LogIn is given the screen's name and returns the connection string that SeedShipments
        ' fills with both shipments, so the report previewed below reads exactly those rows.
        SeedShipments(LogIn("BOL Report"))
        OnUi(Sub()
                 Forms.MDI.BOLReportToolStripMenuItem.PerformClick()
                 ' Shipment 1 carries only order row 1 (the sofas), so the preview must show the
                 ' ship-to store and Sofa but no Loveseat from shipment 2.
                 With Screen(Of TimeSystem.BOLReport)()
                     .txtShipmentID.Text = "1"
                     ' With the invoice amount box cleared, neither the printed label nor the
                     ' field name may appear in the text, so the total is hidden at both levels.
                     .chkShowInvoiceAmount.Checked = False
                     .btnPrint.PerformClick()
                 End With
                 ' Preview fails unless the print click has opened a ReportProcessQueue as a child
                 ' of the main window, so this also checks that the report actually ran.
                 Dim text = Preview()
                 Assert.StartsWith("crptBOLReport", text)
                 Assert.Contains("Acme Store 7", text)
                 Assert.Contains("Sofa", text)
                 Assert.DoesNotContain("Loveseat", text)
                 Assert.DoesNotContain("Invoice Total:", text)
                 Assert.DoesNotContain("InvoiceTotal", text)
             End Sub)
        ' An empty Messages shows that no message was raised anywhere along the menu, screen and
        ' print path.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub MasterBolPreviewsItsShipmentListAndAnUnknownNumberShowsTheError()
        Dim cs = LogIn("BOL Report")
        SeedShipments(cs)
        ' Master BOL 900 names shipments 1 and 2 in BOLList, so one print must pull the Sofa from
        ' the first and the Loveseat from the second.
        Sql(cs, "INSERT INTO MasterBOL (MasterBOL, BOLList, MasterBOLDate) VALUES (900, '1,2', '2024-03-06')")
        OnUi(Sub()
                 Forms.MDI.BOLReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.BOLReport)()
                     .chkMasterBOL.Checked = True
                     ' With the invoice amount box checked, the label and the field name both
                     ' appear, the opposite of the single-shipment test above.
                     .chkShowInvoiceAmount.Checked = True
                     .txtShipmentID.Text = "900"
                     .btnPrint.PerformClick()
                     Dim text = Preview()
                     Assert.Contains("1,2", text)
                     Assert.Contains("Sofa", text)
                     Assert.Contains("Loveseat", text)
                     Assert.Contains("Invoice Total:", text)
                     Assert.Contains("InvoiceTotal", text)
                     ' The first queue is disposed here so the lookup after the second print can
                     ' only find a queue that the unknown number opened.
                     Screen(Of TimeSystem.ReportProcessQueue)().Dispose()

                     ' No MasterBOL row has number 901, so the print must open no queue and leave
                     ' exactly one message, checked after the UI work finishes.
                     .txtShipmentID.Text = "901"
                     .btnPrint.PerformClick()
                     Assert.Null(Screen(Of TimeSystem.ReportProcessQueue)())
                 End With
             End Sub)
        ' Single also fails if a second message was raised, so the successful print for 900 must
        ' not have added one.
        Assert.Contains("Exception", Messages.Single())
    End Sub

    <Fact>
    Public Sub InvoiceReportPreviewsTheInvoiceWithTheCompanyFooter()
        SeedShipments(LogIn("Invoice Report"))
        OnUi(Sub()
                 Forms.MDI.InvoiceReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.InvoiceReport)()
                     ' Invoice 2 belongs to shipment 2, so only the Loveseat appears; TX-9 is the
                     ' customer's tax ID reached through the order.
                     .txtInvoiceID.Text = "2"
                     .btnPrint.PerformClick()
                 End With
                 Dim text = Preview()
                 Assert.StartsWith("crptInvoiceReport", text)
                 ' The city line and the remit text are not seeded in this file, so they check the
                 ' company data and footer the report adds around the invoice rows.
                 Assert.Contains("Lincoln, NE 68508", text)
                 Assert.Contains("Remit within 30 days", text)
                 Assert.Contains("TX-9", text)
                 Assert.Contains("Loveseat", text)
                 Assert.DoesNotContain("Sofa", text)
             End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PackingSlipReportPreviewsTheShipmentWithTheCompanyFooter()
        SeedShipments(LogIn("Packing Slip Report"))
        OnUi(Sub()
                 Forms.MDI.PackingSlipReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.PackingSlipReport)()
                     .txtShipmentID.Text = "1"
                     .btnPrint.PerformClick()
                 End With
                 Dim text = Preview()
                 ' The preview text starts with the report's name, which is how each test confirms
                 ' which report the queue shows.
                 Assert.StartsWith("crptPackingSlipReport", text)
                 Assert.Contains("Acme Seating", text)
                 Assert.Contains("Thanks for shopping", text)
                 Assert.Contains("Acme Furniture", text)
                 Assert.Contains("Sofa", text)
                 Assert.DoesNotContain("Loveseat", text)
             End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SnNotAssignedToLoadReportListsOnlySerialsWithoutLoadOrShipment()
        Dim cs = LogIn("Report - SN Not Assigned to Load")
        SeedShipments(cs)
        ' Three serials for order 1: one on load 1, one on shipment 1, and one whose LoadID and
        ' ShipmentID are both 0, which the report must count as unassigned.
        Sql(cs, "INSERT INTO ItemSN (BCScannedOrderID, BCScannedOrderRow, ScannedLine, WarehouseLocation, LoadID) VALUES (1, 1, 'L1', 'A-01', 1)")
        Sql(cs, "INSERT INTO ItemSN (BCScannedOrderID, BCScannedOrderRow, ScannedLine, WarehouseLocation, ShipmentID) VALUES (1, 1, 'L1', 'S-01', 1)")
        Sql(cs, "INSERT INTO ItemSN (BCScannedOrderID, BCScannedOrderRow, ScannedLine, WarehouseLocation, LoadID, ShipmentID) VALUES (1, 2, 'L2', 'B-02', 0, 0)")
        OnUi(Sub()
                 Forms.MDI.SNNotAssignedToLoadReportToolStripMenuItem.PerformClick()
                 Dim text = Preview()
                 Assert.StartsWith("crptSNNotAssignedToLoadReport", text)
                 ' Only B-02 survives the filter, and its row 2 is the Loveseat, so the report
                 ' joins serials back to their order items.
                 Assert.Contains("B-02", text)
                 Assert.Contains("Loveseat", text)
                 Assert.DoesNotContain("A-01", text)
                 Assert.DoesNotContain("S-01", text)
             End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LoadCarrierPlantMismatchReportListsOrdersWhoseCarrierOrPlantDiffersFromTheLoad()
        Dim cs = LogIn("Report - Load Carrier/Plant Mismatch")
        Sql(cs, "INSERT INTO Plants (Name) VALUES ('Plant North')")
        Sql(cs, "INSERT INTO Plants (Name) VALUES ('Plant South')")
        ' Load 1 below is FEDEX at plant 1, so SO-MATCH agrees on both, SO-PLANT differs only by
        ' plant, and SO-CARRIER differs only by carrier.
        Sql(cs, "INSERT INTO Orders (OrderNumber, ShipMethod, PlantID) VALUES ('SO-MATCH', 'FEDEX', 1)")
        Sql(cs, "INSERT INTO Orders (OrderNumber, ShipMethod, PlantID) VALUES ('SO-PLANT', 'FEDEX', 2)")
        Sql(cs, "INSERT INTO Orders (OrderNumber, ShipMethod, PlantID) VALUES ('SO-CARRIER', 'UPS', 1)")
        Sql(cs, "INSERT INTO Loads (ShipMethod, PlantID) VALUES ('FEDEX', 1)")
        ' The loop puts order IDs 1 to 3 on load 1 through the @p0 parameter, relying on the
        ' orders above getting those IDs in insertion order.
        For order = 1 To 3
            Sql(cs, "INSERT INTO LoadItems (LoadID, OrderID, OrderRow, LoadQty) VALUES (1, @p0, 1, 1)", order)
        Next
        OnUi(Sub()
                 Forms.MDI.LoadCarrierPlantMismatchReportToolStripMenuItem.PerformClick()
                 Dim text = Preview()
                 Assert.StartsWith("crptLoadCarrierPlantMisMatchReport", text)
                 Assert.Contains("SO-PLANT", text)
                 ' The plant name, not just its ID, must reach the report for the mismatched
                 ' order.
                 Assert.Contains("Plant South", text)
                 Assert.Contains("SO-CARRIER", text)
                 Assert.DoesNotContain("SO-MATCH", text)
             End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub EdiImportLogReportListsTheLogOfTheChosenDays()
        Dim cs = LogIn("EDI Import Log")
        ' Four rows sit at the day edges: 2/29 23:00 and 3/6 00:00 fall just outside 3/1 to 3/5,
        ' while 3/1 08:00 and 3/5 22:30 fall just inside.
        Sql(cs, "INSERT INTO EDILog (LogDate, FileName, Description) VALUES ('2024-02-29 23:00:00', 'before.850', 'Imported 1 order')")
        Sql(cs, "INSERT INTO EDILog (LogDate, FileName, Description) VALUES ('2024-03-01 08:00:00', 'first.850', 'Imported 3 orders')")
        Sql(cs, "INSERT INTO EDILog (LogDate, FileName, Description) VALUES ('2024-03-05 22:30:00', 'last.850', 'Imported 2 orders')")
        Sql(cs, "INSERT INTO EDILog (LogDate, FileName, Description) VALUES ('2024-03-06 00:00:00', 'after.850', 'Imported 4 orders')")
        OnUi(Sub()
                 Forms.MDI.ImportLogToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.EDIImportLogReport)()
                     ' The pickers carry 9:15 AM, yet first.850 (08:00 on the 1st) and last.850
                     ' (22:30 on the 5th) must be listed, so only the dates count: the range runs
                     ' from the start of 3/1 up to, but not including, 00:00 on 3/6.
                     .dtStart.Value = #3/1/2024 9:15:00 AM#
                     .dtEnd.Value = #3/5/2024 9:15:00 AM#
                     .btnPrint.PerformClick()
                 End With
                 Dim text = Preview()
                 Assert.StartsWith("crptEDIImportLogReport", text)
                 Assert.Contains("first.850", text)
                 Assert.Contains("last.850", text)
                 Assert.DoesNotContain("before.850", text)
                 Assert.DoesNotContain("after.850", text)
             End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LineProductionCostsReportTotalsHoursAndLaborPerLineAndDay()
        Dim cs = LogIn("Report - Line Production Costs")
        Sql(cs, "INSERT INTO Lines (Name) VALUES ('Line 1')")
        Sql(cs, "INSERT INTO LineEmployees (Name, LineID, BaseRatePerHour) VALUES ('Pat', 1, 12)")
        Sql(cs, "INSERT INTO LineEmployees (Name, LineID, BaseRatePerHour) VALUES ('Sam', 1, 15)")
        ' TotalTime is in minutes: 480 is the 8 h and 240 the 4 h used in the expected 156, and
        ' hours add up to 12 per line and day.
        Sql(cs, "INSERT INTO TimeSystemData (EmployeeID, PunchDate, TotalTime) VALUES (1, '2024-03-04 07:00:00', 480)")
        Sql(cs, "INSERT INTO TimeSystemData (EmployeeID, PunchDate, TotalTime) VALUES (2, '2024-03-04 07:30:00', 240)")
        Sql(cs, "INSERT INTO TimeSystemData (EmployeeID, PunchDate, TotalTime) VALUES (1, '2024-03-06 07:00:00', 480)")
        OnUi(Sub()
                 Forms.MDI.LineProductionCostsReportToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.LineProductionReport)()
                     ' The range ends on the 5th, so Pat's 480 minutes on the 6th must not add to
                     ' the day's totals or show as a row of their own.
                     .dtStart.Value = #3/4/2024#
                     .dtEnd.Value = #3/5/2024#
                     .btnPrint.PerformClick()
                 End With
                 Dim text = Preview()
                 Assert.StartsWith("crptLineProductionReport", text)
                 ' 8 h at 12 plus 4 h at 15, on one line and day; the 6th is outside the range.
                 Assert.Contains("Line 1 | " & Convert.ToString(#3/4/2024#) & " | 2 | 12 | 156", text)
                 ' No row may carry the 6th's date, so a punch outside the range does not get its
                 ' own line either.
                 Assert.DoesNotContain(Convert.ToString(#3/6/2024#), text)
             End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PackingSlipReportPrintPrintsItsCopiesOrGivesTheDatasetOrAViewer()
        Dim cs = NewCatalog()
        SeedShipments(cs)
        ' A fresh, uniquely named spool folder makes sure the file count below sees only the jobs
        ' from this test.
        RawPrinterHelper.SpoolFolder = Path.Combine(WorkFolder, "spool-reports-" & Guid.NewGuid().ToString("N"))
        Dim setup As New SetupClass(cs, "Acme Seating", "1 Main St", "Lincoln, NE 68508", "402-555-0100")
        OnUi(Sub()
                 ' Mode 0 with two copies prints and returns Nothing; the second call passes True
                 ' and must not add a spool file, so exactly one job remains.
                 Assert.Null(Reporting.PackingSlipReportPrint(setup, 0, "1", "Packed with care", 2, False))
                 Assert.Null(Reporting.PackingSlipReportPrint(setup, 0, "1", "Preview only", 1, True))
                 Dim jobs = Directory.GetFiles(RawPrinterHelper.SpoolFolder, "*", SearchOption.AllDirectories)
                 Assert.Single(jobs)
                 ' The two copies share one spool file separated by a single form feed, so
                 ' splitting gives two parts, each holding the footer and the shipment 1 Sofa.
                 Dim copies = File.ReadAllText(jobs(0)).Split(ControlChars.FormFeed)
                 Assert.Equal(2, copies.Length)
                 Assert.All(copies, Sub(c)
                                        Assert.Contains("Packed with care", c)
                                        Assert.Contains("Sofa", c)
                                    End Sub)

                 ' Mode 1 prints nothing and returns the filled typed dataset; shipment 2 gives
                 ' the single Loveseat row.
                 Dim ds As DataSet = Reporting.PackingSlipReportPrint(setup, 1, "2", "", 1, False)
                 Assert.IsType(Of dsPackingSlipReport)(ds)
                 Assert.Equal({"Loveseat"}, ds.Tables("PackingSlipDataTable").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ItemName"))).ToArray())

                 ' Mode 3 returns a viewer that is not shown, already loaded with the footer and
                 ' the shipment's items; Using disposes it.
                 Using viewer As ReportViewer = Reporting.PackingSlipReportPrint(setup, 3, "2", "Footer 3", 1, False)
                     Assert.False(viewer.Visible)
                     Assert.Contains("Footer 3", viewer.CrystalReportViewer1.Text)
                     Assert.Contains("Loveseat", viewer.CrystalReportViewer1.Text)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Edi860ReportPrintGivesThePdfBytesAndTheirLength()
        Dim cs = NewCatalog()
        ' One 860 header with ID 1, one detail line and one text note, which the PDF must carry
        ' along with the company name from the setup.
        Sql(cs, "INSERT INTO EDI_HDR (PartnerGroup, PONumber, PODate, PocActionType860) VALUES ('WAL', 'PO-77', '20240301', '04')")
        Sql(cs, "INSERT INTO EDI_DET (HDRID, POLineNumber, Qty, VendorPartNumber, PocQty860) VALUES (1, '1', '5', 'VP-1', '6')")
        Sql(cs, "INSERT INTO EDI_HTX (HDRID, TextValue) VALUES (1, 'Deliver to back door')")
        Dim setup As New SetupClass(cs, "Acme Seating", "1 Main St", "Lincoln, NE 68508", "402-555-0100")
        ' The tuple pairs the byte count with the PDF bytes, so Item1 must equal the array length.
        Dim pdf As Tuple(Of Integer, Byte()) = Reporting.EDI860ReportPrint(setup, 1, 4, False)
        Assert.Equal(pdf.Item2.Length, pdf.Item1)
        ' ASCII decoding lets the %PDF header and the literal strings be found with plain text
        ' searches.
        Dim content = System.Text.Encoding.ASCII.GetString(pdf.Item2)
        Assert.StartsWith("%PDF", content)
        Assert.Contains("PO-77", content)
        Assert.Contains("VP-1", content)
        Assert.Contains("Deliver to back door", content)
        Assert.Contains("Acme Seating", content)
    End Sub

    ''' <summary>The text of the report previewed on the open ReportProcessQueue.</summary>
    Private Function Preview() As String
        ' Screen returns Nothing when no queue is open, so the NotNull check fails a test whose
        ' print never opened a report.
        Dim queue = Screen(Of TimeSystem.ReportProcessQueue)()
        Assert.NotNull(queue)
        Assert.Same(Forms.MDI, queue.MdiParent)
        Return queue.CrystalReportViewer1.Text
    End Function

    ''' <summary>
    ''' A customer's order with two rows, shipped as shipment 1 (2 sofas) and shipment 2 (1 loveseat),
    ''' each with its invoice (1 and 2).
    ''' </summary>
    Private Sub SeedShipments(ByVal cs As String)
        ' Rows rely on insertion-order IDs: customer 1, order 1, shipments 1 and 2, invoices 1 and
        ' 2.
        Sql(cs, "INSERT INTO Customer (Name, TaxID) VALUES ('Acme Furniture', 'TX-9')")
        Sql(cs, "INSERT INTO Orders (OrderNumber, CustomerID, ShipTo, ShipToCity, ShipToState, BillTo) VALUES ('SO-1001', 1, 'Acme Store 7', 'Dallas', 'TX', 'Acme HQ')")
        Sql(cs, "INSERT INTO OrderItems (OrderID, Row, ItemName, Quantity, PriceEach) VALUES (1, 1, 'Sofa', 4, 500)")
        Sql(cs, "INSERT INTO OrderItems (OrderID, Row, ItemName, Quantity, PriceEach) VALUES (1, 2, 'Loveseat', 1, 300)")
        ' Both shipments belong to order 1 but ship on different days, so reports that pick one
        ' shipment can be told apart by item name.
        Sql(cs, "INSERT INTO Shipment (OrderID, ShipDate, ShipMethod) VALUES (1, '2024-03-06', 'UPS')")
        Sql(cs, "INSERT INTO Shipment (OrderID, ShipDate, ShipMethod) VALUES (1, '2024-03-07', 'UPS')")
        Sql(cs, "INSERT INTO ShipmentItems (ShipmentID, OrderID, Row, Qty, ItemName) VALUES (1, 1, 1, 2, 'Sofa')")
        Sql(cs, "INSERT INTO ShipmentItems (ShipmentID, OrderID, Row, Qty, ItemName) VALUES (2, 1, 2, 1, 'Loveseat')")
        ' The totals match the shipped quantities: 2 sofas at 500 is 1000, and 1 loveseat at 300
        ' is 300.
        Sql(cs, "INSERT INTO Invoice (OrderID, ShipmentID, Subtotal, Total) VALUES (1, 1, 1000, 1000)")
        Sql(cs, "INSERT INTO Invoice (OrderID, ShipmentID, Subtotal, Total) VALUES (1, 2, 300, 300)")
    End Sub

End Class
