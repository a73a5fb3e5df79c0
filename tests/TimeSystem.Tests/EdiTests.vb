Imports TimeSystem.My.MyProject
Imports TimeSystem

''' <summary>EDI > EDI Processor: the folders, the 850/860 imports and the 850/860/855/810/856 processing.</summary>
Public Class EdiTests

    ' The flat-file records of one small purchase order: a matched UPC, a UPC with a customer price
    ' and an unknown UPC.
    Private Shared ReadOnly Po850 As String() = {
        "HDR|TESTPG|PO1001|20250110|SA|V123|D01|DIV1|20250201|20250210|20250228|ST|CC|01|2|20250120|10|30||ABCD|STD|ACCT1|20250130",
        "ADD|TESTPG|PO1001|SHIPTO|Test Store 1|ST001|Receiving|1 Main St||Springfield|IL|62701|USA||||",
        "HFX|TESTPG|PO1001|TAG_ID|TAG123",
        "DET|TESTPG|PO1001|1|2|100.00|CP1|VP1|MP1|012345678905|20250201|20250210|20250228",
        "DET|TESTPG|PO1001|2|1|50.00|CP2|VP2|MP2|012345678912|20250201|20250210|20250228",
        "DET|TESTPG|PO1001|3|4|10.00|CP3|VP3|MP3|099999999990|20250201|20250210|20250228",
        "SUM|TESTPG|PO1001|3|7|290.00"}

    ''' <summary>
    ''' Per-test folder ending in "/"; Import, Outbound and the settings build paths by
    ''' concatenating onto it.
    ''' </summary>
    Private folder As String

    ''' <summary>Logs in with "EDI Import", seeds partner, customer and items, opens the screen on fresh folders.</summary>
    Private Function Open() As String
        ' LogIn resets the program onto a fresh catalog, so IDs start at 1; the seeds and
        ' assertions rely on that (CustomerID 1, ItemDetailAutoID 2, order 1).
        Dim cs = LogIn("EDI Import")
        folder = Path.Combine(WorkFolder, "edi-" & Guid.NewGuid().ToString("N")) & "/"
        ' Creating "archive" also creates the folder itself.
        Directory.CreateDirectory(folder & "archive")
        For Each statement In {
            "INSERT INTO EDIPartners (PartnerCode, DocsRequired, SalesServiceEmailAddress) VALUES ('TESTPG', '855,810,856', 'sales@example.com')",
            "INSERT INTO Customer (Name, Address1, City, State, Zip, ShipTo, ShipAddress1, ShipCity, ShipState, ShipZip, TermsID, ShipMethod, SalesRepID, FreightBilling, DiscountPercent, EDIPartnerGroup, EDIAddressCode, EDIAllowDuplicatePO) VALUES ('Test Customer', '5 Bill St', 'Springfield', 'IL', '62701', 'Test Store 1', '1 Main St', 'Springfield', 'IL', '62701', 1, 'Truck', 1, 'Prepaid', 0.1, 'TESTPG', 'ST001', 0)",
            "INSERT INTO Item (Name, Description, Seats) VALUES ('Sofa', 'Sofa desc', 3), ('Chair', 'Chair desc', 1), ('Ottoman', 'Ottoman desc', 0)",
            "INSERT INTO ItemSize1 (Name) VALUES ('Blue')", "INSERT INTO ItemSize2 (Name) VALUES ('Plain')", "INSERT INTO ItemColor (Name) VALUES ('NA')",
            "INSERT INTO ItemDetail (ItemID, Size1ID, Size2ID, ColorID, UPC, Weight, Cubes, LandedCost, RetailPrice) VALUES (1, 1, 1, 1, '012345678905', 100, 40, 60, 100), (2, 1, 1, 1, '012345678912', 30, 10, 20, 50), (3, 1, 1, 1, '012345678929', 20, 8, 15, 75)",
            "INSERT INTO ItemBasePrice (ItemDetailAutoID, CustomerID, RetailPrice) VALUES (2, 1, 45)"}
            Sql(cs, statement)
        Next
        OnUi(Sub()
                 ' The settings are set before the menu click so the screen loads them into its
                 ' text boxes.
                 TimeSystem.My.MySettings.Default.EDIArchiveFolderTest = folder & "archive/"
                 TimeSystem.My.MySettings.Default.EDIAckFolderTest = folder
                 Forms.MDI.EDIImportToolStripMenuItem.PerformClick()
             End Sub)
        Return cs
    End Function

    ''' <summary>
    ''' The selector picks the button on whatever EDIProcessor is open at the moment of the press,
    ''' on the UI thread.
    ''' </summary>
    Private Sub Press(ByVal button As Func(Of EDIProcessor, Button))
        OnUi(Sub() button(Screen(Of EDIProcessor)()).PerformClick())
    End Sub

    ''' <summary>Writes the lines as a file in the work folder and imports it as the given document type.</summary>
    Private Function Import(ByVal docType As String, ByVal ParamArray lines() As String) As String
        ' Named after the document type, e.g. "po850.txt"; the archived copy keeps that stem with
        ' a suffix.
        Dim file = folder & "po" & docType & ".txt"
        IO.File.WriteAllLines(file, lines)
        OnUi(Sub()
                 With Screen(Of EDIProcessor)()
                     .txtFileName.Text = file
                     ' Any type other than "850" goes through the 860 import button.
                     If docType = "850" Then .btnImport.PerformClick() Else .btnImport860.PerformClick()
                 End With
             End Sub)
        Return file
    End Function

    ''' <summary>Imports and processes the small 850: order 1 with rows 1 to 3.</summary>
    Private Sub Order850()
        Import("850", Po850)
        Press(Function(f) f.btnProcessEDI850Data)
    End Sub

    ''' <summary>Each row of the query as its values joined with "|", numbers without trailing zeros.</summary>
    Private Shared Function Lines(ByVal cs As String, ByVal statement As String) As String()
        ' Strings, Booleans and nulls print as text (null as empty); everything else goes through
        ' CDbl, so 285.00 prints "285" and 256.50 prints "256.5".
        Return Rows(cs, statement).Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(
            Function(v) If(TypeOf v Is String OrElse TypeOf v Is Boolean OrElse TypeOf v Is DBNull, CStr(If(TypeOf v Is DBNull, "", v)), CStr(CDbl(v)))))).ToArray()
    End Function

    Private Function Outbound(ByVal name As String) As String()
        ' Records end with "~" and CRLF; RemoveEmptyEntries drops the empty piece after the last
        ' one, so Length is the record count.
        Return IO.File.ReadAllText(folder & name).Split({"~" & vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub LoadShowsTheTestFoldersAndSaveKeepsTheEditedOnes()
        Open()
        OnUi(Sub()
                 With Screen(Of EDIProcessor)()
                     Assert.Equal(folder & "archive/", .txtEDIArchiveFolder.Text)
                     Assert.Equal(folder, .txtEDIAckFolder.Text)
                     ' The label names the test folder.
                     Assert.Equal("Archive Folder (Test):", .Label3.Text)
                     .txtEDIArchiveFolder.Text = "/srv/edi/archive/"
                     .txtEDIAckFolder.Text = "/srv/edi/out/"
                     .btnSave.PerformClick()
                     .btnExit.PerformClick()
                 End With
                 ' Exit closes the screen, so Screen finds nothing.
                 Assert.Null(Screen(Of EDIProcessor)())
                 Assert.Equal("/srv/edi/archive/", TimeSystem.My.MySettings.Default.EDIArchiveFolderTest)
                 ' Reopening shows the saved settings, not values left on the closed form.
                 Forms.MDI.EDIImportToolStripMenuItem.PerformClick()
                 With Screen(Of EDIProcessor)()
                     Assert.Equal("/srv/edi/archive/", .txtEDIArchiveFolder.Text)
                     Assert.Equal("/srv/edi/out/", .txtEDIAckFolder.Text)
                 End With
             End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub Import850StoresEveryRecordLogsTheHeaderAndMovesTheFileToTheArchive()
        Dim cs = Open()
        ' One record of every type plus an empty line: 16 lines, all kept in the archived file.
        Dim file = Import("850",
            "PAR|TESTPG|850|850",
            Po850(0), Po850(1),
            "CON|TESTPG|PO1001|BD|Buyer Bob|555-0200|555-0201|bob@example.com",
            "HFX|TESTPG|PO1001|TAG_ID|TAG123",
            "HTX|TESTPG|PO1001|Deliver to dock 4",
            Po850(3),
            "DES|TESTPG|PO1001|Sofa Blue",
            "DAD|TESTPG|PO1001|SO|Store 9|S09|9 Elm St||Chicago|IL|60601|Mary|555-0300||mary@example.com",
            "SDQ|TESTPG|PO1001|S01|1|S02|1||||||||||||||||",
            "RFI|TESTPG|PO1001|RF1",
            "SLN|TESTPG|PO1001|ATTR1",
            "DFX|TESTPG|PO1001|1|COLOR|BLUE",
            "DTX|TESTPG|PO1001|Line one note",
            "",
            Po850(6))
        ' Each of the 14 record types lands in its own EDI_ table, once.
        For Each table In {"HDR", "ADD", "CON", "HFX", "HTX", "DET", "DES", "DAD", "SDQ", "RFI", "SLN", "DFX", "DTX", "SUM"}
            Assert.Equal(1, CInt(Sql(cs, "SELECT COUNT(*) FROM EDI_" & table & " WHERE PONumber = 'PO1001'")))
        Next
        ' Before processing, the header is not completed and has OrderID 0; both dates come from
        ' the header record.
        Assert.Equal({"850|False|0|20250201|20250130"}, Lines(cs, "SELECT DocumentType, Completed, OrderID, ShipmentDate, RouteByDate FROM EDI_HDR"))
        Assert.Equal("BLUE", Sql(cs, "SELECT FlexValue FROM EDI_DFX WHERE HDRID = (SELECT ID FROM EDI_HDR) AND DETID = (SELECT ID FROM EDI_DET)"))
        Assert.Equal("S02", Sql(cs, "SELECT StoreID02 FROM EDI_SDQ"))
        Assert.Equal(1, CInt(Sql(cs, "SELECT COUNT(*) FROM EDILog WHERE Description LIKE '%PO1001%'")))
        ' The file is moved: gone from the folder, one copy in the archive whose name starts
        ' "po850_" and the current year.
        Assert.False(IO.File.Exists(file))
        Dim archived = Directory.GetFiles(folder & "archive")
        Assert.Single(archived)
        Assert.StartsWith("po850_" & Now.Year & "-", Path.GetFileName(archived(0)))
        Assert.Equal(16, IO.File.ReadAllLines(archived(0)).Length)
        Assert.Empty(Messages)
        ' A malformed line partway through leaves none of that file's rows, and the file stays to be imported again.
        file = Import("850", Po850(0).Replace("PO1001", "PO1002"), Po850(1), "DET|TESTPG|PO1002")
        Assert.Equal(0, CInt(Sql(cs, "SELECT COUNT(*) FROM EDI_HDR WHERE PONumber = 'PO1002'")))
        ' The second file's ADD record came before the bad line, yet EDI_ADD still has one row, so
        ' the whole file was rolled back.
        Assert.Equal(1, CInt(Sql(cs, "SELECT COUNT(*) FROM EDI_ADD")))
        Assert.True(IO.File.Exists(file))
        ' Single also proves exactly one message box was shown.
        Assert.Contains("IndexOutOfRangeException", Messages.Single())
    End Sub

    <Fact>
    Public Sub Import860StoresTheChangeFieldsAndAnEmptyFileNameIsRefused()
        Dim cs = Open()
        ' An 860 header carries three fields past the 850 ones (action type, creation date,
        ' description), a detail four (reason code, quantity, price, reason).
        Import("860",
            "HDR|TESTPG|PO1001|20250110|SA|V123|D01|DIV1|20250205|20250210|20250228|ST|CC|01|2|20250120|10|30||ABCD|STD|ACCT1|CH|20250115|Change quantities",
            Po850(1),
            "DET|TESTPG|PO1001|2|1|50.00|CP2|VP2|MP2|012345678912|20250205|20250210|20250228|QI|3|48.00|Quantity increase")
        Assert.Equal({"860|CH|20250115|Change quantities"}, Lines(cs, "SELECT DocumentType, PocActionType860, PocCreationDate860, PocActionDesc860 FROM EDI_HDR"))
        ' The price comes back as "48.00", so it is stored as text; a numeric column would print
        ' 48.
        Assert.Equal({"QI|3|48.00|Quantity increase"}, Lines(cs, "SELECT PocReasonCode860, PocQty860, PocPrice860, PocReasonDesc860 FROM EDI_DET"))
        Assert.Single(Directory.GetFiles(folder & "archive"))
        OnUi(Sub()
                 ' An empty file name is tried on both import buttons.
                 Screen(Of EDIProcessor)().txtFileName.Text = ""
                 Screen(Of EDIProcessor)().btnImport860.PerformClick()
                 Screen(Of EDIProcessor)().btnImport.PerformClick()
             End Sub)
        ' Each entry is "Caption: text", one per press.
        Assert.Equal({"Cannot Import: You must select a File before importing.", "Cannot Import: You must select a File before importing."}, Messages)
        Assert.Equal(1, CInt(Sql(cs, "SELECT COUNT(*) FROM EDI_HDR")))
    End Sub

    <Fact>
    Public Sub Process850MakesTheOrderFromCustomerAndUpcsAndLogsEachLine()
        Dim cs = Open()
        Order850()
        ' Subtotal: 2 x 100 + 1 x 45 (the customer's price) + the unknown UPC at its EDI price 4 x 10; less 10%.
        Assert.Equal({"1|PO1001|Open|EDI|EDI|P|Test Store 1|Test Customer|285|-28.5|256.5"},
                     Lines(cs, "SELECT CustomerID, OrderNumber, Status, AppStatus, OrderSource, EDIAckCode, ShipTo, BillTo, SubTotal, Miscellaneous, Total FROM Orders"))
        Assert.Equal(#2/1/2025#, Sql(cs, "SELECT RequestedShipDate FROM Orders"))
        ' HFX's TAG123 goes on every line as the customer tag; the unknown UPC gets item 5288,
        ' "EDI Not Found" and price 0 on its line.
        Assert.Equal({"1|1|Sofa|2|100|200|TAG123", "2|2|Chair|1|45|45|TAG123", "3|5288|EDI Not Found|4|0|0|TAG123"},
                     Lines(cs, "SELECT Row, ItemID, ItemName, Quantity, PriceEach, PriceExt, EDICustomerTag FROM OrderItems ORDER BY Row"))
        Assert.Equal({"1|True|"}, Lines(cs, "SELECT OrderID, Completed, ImportNote FROM EDI_HDR"))
        ' Each PO line is tied to its order row, in PO line order.
        Assert.Equal({"1|1", "1|2", "1|3"}, Lines(cs, "SELECT OrderID, Row FROM EDI_DET ORDER BY POLineNumber"))
        Dim log = Lines(cs, "SELECT Description FROM EDILog ORDER BY ID")
        Assert.Contains(log, Function(l) l.StartsWith("Order Created: 1 PO Number: PO1001"))
        Assert.Contains("Row Number: 3 UPC: 099999999990 NOT FOUND", log)
        ' Logged because the customer's 45 differs from the EDI price 50.
        Assert.Contains("Row Number: 2 Price Difference: EDI Price - 50 Fusion Price - 45", log)
        Assert.Empty(Messages)
        ' A database error among an order's lines leaves none of that order, and its header stays for the next run.
        Import("850", Po850(0).Replace("PO1001", "PO3003"), Po850(1).Replace("PO1001", "PO3003"), Po850(3).Replace("PO1001", "PO3003"))
        ' Moving EDI_DTX away makes a statement of this order's processing fail, forcing the
        ' rollback checked next.
        Sql(cs, "ALTER TABLE EDI_DTX RENAME TO EDI_DTX_Moved")
        Press(Function(f) f.btnProcessEDI850Data)
        Assert.Contains("EDI_DTX", Messages.Single())
        ' Still only order 1.
        Assert.Equal(1, CInt(Sql(cs, "SELECT COUNT(*) FROM Orders")))
        Assert.Equal({"0|False"}, Lines(cs, "SELECT OrderID, Completed FROM EDI_HDR WHERE PONumber = 'PO3003'"))
    End Sub

    <Fact>
    Public Sub Process850RefusesADuplicatePoAndAnUnknownShipToUnlessTheCustomerAllowsDuplicates()
        Dim cs = Open()
        Order850()
        ' The same PO again, refused while the customer disallows duplicates.
        Import("850", Po850)
        ' PO2002's ADD code ST999 matches no customer's EDIAddressCode.
        Import("850", Po850(0).Replace("PO1001", "PO2002"), Po850(1).Replace("PO1001", "PO2002").Replace("ST001", "ST999"), Po850(3).Replace("PO1001", "PO2002"))
        Press(Function(f) f.btnProcessEDI850Data)
        ' ID > 1 skips the header already processed into order 1.
        Assert.Equal({"Duplicate Order Exist|False|0", "Customer Record Not Found|False|0"},
                     Lines(cs, "SELECT ImportNote, Completed, OrderID FROM EDI_HDR WHERE ID > 1 ORDER BY ID"))
        Assert.Equal(1, CInt(Sql(cs, "SELECT COUNT(*) FROM Orders")))
        Assert.Equal(2, CInt(Sql(cs, "SELECT COUNT(*) FROM EDILog WHERE ErrorNote = 'ERROR'")))
        ' Allowed duplicates; meanwhile line 1's UPC went on a second product, so it no longer picks an item.
        Sql(cs, "UPDATE Customer SET EDIAllowDuplicatePO = 1")
        Sql(cs, "INSERT INTO ItemDetail (ItemID, Size1ID, Size2ID, ColorID, UPC, RetailPrice) VALUES (3, 1, 1, 1, '012345678905', 75)")
        ' Only headers not yet completed are taken again: the duplicate PO1001 now makes order 2,
        ' while PO2002 still fails.
        Press(Function(f) f.btnProcessEDI850Data)
        Assert.Equal({"PO1001", "PO1001"}, Lines(cs, "SELECT OrderNumber FROM Orders ORDER BY ID"))
        ' Row 1 falls back to item 5288 because its UPC now matches two item details; row 2 still
        ' finds the Chair.
        Assert.Equal({"1|5288|UPC on mulitple products", "2|2|Chair", "3|5288|EDI Not Found"}, Lines(cs, "SELECT Row, ItemID, ItemName FROM OrderItems WHERE OrderID = 2 ORDER BY Row"))
        Assert.Contains("Row Number: 1 UPC: 012345678905 UPC on multiple products", Lines(cs, "SELECT Description FROM EDILog"))
        Assert.Equal("Customer Record Not Found", Sql(cs, "SELECT ImportNote FROM EDI_HDR WHERE PONumber = 'PO2002'"))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub Process860AddsTheNewLinesRetotalsTheOrderAndQueuesTheChangeReport()
        Dim cs = Open()
        Order850()
        Import("860",
            "HDR|TESTPG|PO1001|20250110|SA|V123|D01|DIV1|20250205|20250210|20250228|ST|CC|01|2|20250120|10|30||ABCD|STD|ACCT1|CH|20250115|Add item",
            Po850(1),
            Po850(3) & "||||", Po850(4) & "||||", Po850(5) & "||||",
            "DET|TESTPG|PO1001|4|9|75.00|CP4|VP4|MP4|012345678929|20250205|20250210|20250228|AI|2|75.00|Add item")
        Press(Function(f) f.btnProcessEDI860Data)
        ' Rows 1 to 3 keep their quantities; the new row 4 takes the change quantity 2, not the
        ' original 9.
        Assert.Equal({"1|2", "2|1", "3|4", "4|2"},
                     Lines(cs, "SELECT Row, Quantity FROM OrderItems WHERE OrderID = 1 ORDER BY Row"))
        ' 2 × 75 = 150.
        Assert.Equal({"Ottoman|75|150"}, Lines(cs, "SELECT ItemName, PriceEach, PriceExt FROM OrderItems WHERE Row = 4"))
        ' 200 + 45 + 0 (unknown UPC) + 150, less 10%.
        Assert.Equal({"395|355.5"}, Lines(cs, "SELECT SubTotal, Total FROM Orders"))
        ' Found only if the 860 header was completed and linked to order 1.
        Dim hdrID = Sql(cs, "SELECT ID FROM EDI_HDR WHERE DocumentType = '860' AND OrderID = 1 AND Completed = 1")
        Assert.NotNull(hdrID)
        ' The change report is queued for the partner's sales address, named after the header ID.
        Assert.Equal({"EDI860|" & hdrID & "|sales@example.com|EDI PO Change|EDI860_" & hdrID & ".pdf"},
                     Lines(cs, "SELECT DocType, DocID, EmailAddress, DocSubject, DocName FROM DocEmailQue"))
        ' The first four bytes show the queued document is a PDF.
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(CType(Sql(cs, "SELECT DocData FROM DocEmailQue"), Byte()), 0, 4))
        Assert.Contains("Order Found (860): 1 PO Number: PO1001", Lines(cs, "SELECT Description FROM EDILog"))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub Process855AppendsTheAcknowledgmentAndMarksTheOrderSent()
        Dim cs = Open()
        Order850()
        ' The first press writes no file.
        Press(Function(f) f.btnProcessEDIAck)
        Assert.False(IO.File.Exists(folder & "855data.txt"))   ' still AppStatus 'EDI': not yet reviewed
        Sql(cs, "UPDATE Orders SET AppStatus = 'Open'")
        Press(Function(f) f.btnProcessEDIAck)
        ' Today's date as the 855 header writes it.
        Dim today = Format(Now, "yyyyMMdd")
        ' First acknowledgment is AC with 00; each DET carries ordered and acknowledged quantity,
        ' EDI price and our price, and SUM gives 3 lines, 7 units and 245 (200 + 45 + 0).
        Assert.Equal({"PAR|TESTPG|855|855",
                      "HDR|TESTPG|PO1001|20250110|" & today & "|1|AC|00|V123|||20250201|||||||||||||",
                      "ADD|TESTPG|PO1001|SHIPTO|Test Customer|ST001||Test Store 1|1 Main St|Springfield|IL|62701|USA",
                      "DET|TESTPG|PO1001|1|2|2|100.00|100|CP1|Sofa|VP1|012345678905|20250201|||IA",
                      "DES|TESTPG|PO1001|Blue Plain NA",
                      "DET|TESTPG|PO1001|2|1|1|50.00|45|CP2|Chair|VP2|012345678912|20250201|||IA",
                      "DES|TESTPG|PO1001|Blue Plain NA",
                      "DET|TESTPG|PO1001|3|4|4|10.00|0|CP3|EDI Not Found|VP3|099999999990|20250201|||IA",
                      "DES|TESTPG|PO1001|EDI EDI NA",
                      "SUM|TESTPG|PO1001|3|7|245"}, Outbound("855data.txt"))
        ' Writing the file moves the order from P to S and stamps a date.
        Assert.Equal("S", Sql(cs, "SELECT EDIAckCode FROM Orders"))
        Assert.NotEqual(DBNull.Value, Sql(cs, "SELECT EDIAckDate FROM Orders"))
        ' With code S nothing is appended: still 10 records.
        Press(Function(f) f.btnProcessEDIAck)
        Assert.Equal(10, Outbound("855data.txt").Length)
        ' Back to P it is sent again; after the first 10 records and a new PAR, record 11 is the
        ' header, now with 04 instead of 00.
        Sql(cs, "UPDATE Orders SET EDIAckCode = 'P'")
        Press(Function(f) f.btnProcessEDIAck)
        Assert.StartsWith("HDR|TESTPG|PO1001|20250110|" & today & "|1|AC|04|", Outbound("855data.txt")(11))
        ' A void order reports no open units, on its lines and in its totals.
        Sql(cs, "UPDATE Orders SET EDIAckCode = 'P', Status = 'Void'")
        Press(Function(f) f.btnProcessEDIAck)
        Assert.Equal("SUM|TESTPG|PO1001|3|0|0", Outbound("855data.txt").Last())
        Assert.Empty(Messages)
        ' Last, because it changes the outbound folder and shows a message box.
        UnwrittenFileLeavesItPending(cs, Function(f) f.btnProcessEDIAck, "Orders", "EDIAckCode")
    End Sub

    ''' <summary>Presses the button with the outbound folder missing: the error shows and the row stays 'P'.</summary>
    Private Sub UnwrittenFileLeavesItPending(ByVal cs As String, ByVal button As Func(Of EDIProcessor, Button), ByVal table As String, ByVal code As String)
        ' 'P' marks the row as waiting to be sent.
        Sql(cs, "UPDATE " & table & " SET " & code & " = 'P'")
        ' Only the text box changes, pointing at a subfolder never created.
        OnUi(Sub() Screen(Of EDIProcessor)().txtEDIAckFolder.Text = folder & "missing/")
        Press(button)
        ' The failed write leaves the row pending.
        Assert.Equal("P", Sql(cs, "SELECT " & code & " FROM " & table))
        ' Single needs this to be the only message box, which the callers' earlier
        ' Assert.Empty(Messages) secures.
        Assert.Contains("DirectoryNotFoundException", Messages.Single())
    End Sub

    ''' <summary>Ships rows 1 and 2 of order 1 on load 1 (stop 1) and invoices them.</summary>
    Private Sub Ship(ByVal cs As String)
        ' Load 1 (ASN code P), shipment 1 and stop 1 hold rows 1 and 2 of order 1, fully shipped;
        ' the invoice totals 265 = 245 + 25 freight − 5 misc and is pending with code P.
        For Each statement In {
            "UPDATE Orders SET AppStatus = 'Open'",
            "UPDATE OrderItems SET Shipped = Quantity WHERE OrderID = 1 AND Row IN (1, 2)",
            "INSERT INTO ShipMethod (Name, SCAC) VALUES ('Truck', 'ABCD')",
            "INSERT INTO Loads (LoadDate, ShipDate, EDIASNCode) VALUES ('2025-02-01', '2025-02-01', 'P')",
            "INSERT INTO Shipment (LoadID, OrderID, ShipDate, ShipMethod, FOB, TrailerNumber, SealNumber) VALUES (1, 1, '2025-02-01', 'Truck', 'Origin', 'TR1', 'SL1')",
            "INSERT INTO ShipmentItems (ShipmentID, OrderID, Row, Qty, ItemID) VALUES (1, 1, 1, 2, 1), (1, 1, 2, 1, 2)",
            "INSERT INTO LoadItems (LoadID, OrderID, OrderRow, LoadQty, StopNumber) VALUES (1, 1, 1, 2, '1'), (1, 1, 2, 1, '1')",
            "INSERT INTO Invoice (OrderID, ShipmentID, LoadID, InvoiceDate, DueDate, TermsName, TermDueDays, TermDiscountDays, TermDiscount, Freight, Miscellaneous, Tax, MinOrderFee, CCFee, Surcharge, MaterialSurcharge, Subtotal, Total, EDI_Invoice_Code) " &
            "VALUES (1, 1, 1, '2025-02-02', '2025-03-04', 'Net 30', 30, 10, 2, 25, 5, 0, 0, 0, 0, 0, 245, 265, 'P')"}
            Sql(cs, statement)
        Next
    End Sub

    <Fact>
    Public Sub Process810AppendsTheInvoiceOfTheShippedLinesAndMarksItSent()
        Dim cs = Open()
        Order850()
        Ship(cs)
        Press(Function(f) f.btnProcessEDIInvoice)
        Dim records = Outbound("810data.txt")
        Assert.Equal("PAR|TESTPG|810|810", records(0))
        Assert.Equal("HDR|TESTPG|PO1001|20250110|1|20250202|DI|V123|01|2|20250212|10|20250304|30||Net 30|ABCD|Truck|20250202|||1|PP||", records(1))
        Assert.Equal({"DET|TESTPG|PO1001|1|2|2|100|CP1|Sofa|VP1|012345678905|20250202||",
                      "DET|TESTPG|PO1001|2|1|1|45|CP2|Chair|VP2|012345678912|20250202||"}, records.Where(Function(r) r.StartsWith("DET")))
        ' Freight appears as charge C/D240 of 25, misc as allowance A/C310 of −5; SUM gives total
        ' 265, 2 lines and 3 units (2 + 1).
        Assert.Equal({"SAC|TESTPG|PO1001|C|D240|25|FREIGHT", "SAC|TESTPG|PO1001|A|C310|-5|Misc", "SUM|TESTPG|PO1001|265|2|3"}, records.Skip(records.Length - 3))
        Assert.Equal("S", Sql(cs, "SELECT EDI_Invoice_Code FROM Invoice"))
        Press(Function(f) f.btnProcessEDIInvoice)
        ' With code S a second press appends nothing.
        Assert.Equal(records.Length, Outbound("810data.txt").Length)
        Assert.Empty(Messages)
        UnwrittenFileLeavesItPending(cs, Function(f) f.btnProcessEDIInvoice, "Invoice", "EDI_Invoice_Code")
    End Sub

    <Fact>
    Public Sub Process856AppendsTheShipNoticeOfTheLoadStopAndMarksTheLoadSent()
        Dim cs = Open()
        Order850()
        Ship(cs)
        Press(Function(f) f.btnProcessEDIASN)
        Dim records = Outbound("856data.txt")
        Assert.Equal("PAR|TESTPG|856|856", records(0))
        ' The shipment ID is load and stop, "1-1".
        Assert.StartsWith("HDR|TESTPG|1-1|", records(1))
        Assert.Contains("|V123|1|ABCD|Truck|20250201|", records(1))
        Assert.Contains(records, Function(r) r.StartsWith("ADD|TESTPG|1-1|SHIP-TO|Test Customer|ST001||Test Store 1|1 Main St|Springfield|IL|62701|"))
        Assert.Contains(records, Function(r) r.StartsWith("ORD|TESTPG|1-1|PO1001|20250110|"))
        ' Only the two shipped rows, in EA units.
        Assert.Equal({"DET|TESTPG|1-1|1|2|2|EA|CP1|VP1|Sofa|012345678905|||",
                      "DET|TESTPG|1-1|2|1|1|EA|CP2|VP2|Chair|012345678912|||"}, records.Where(Function(r) r.StartsWith("DET")))
        ' 2 lines, 3 units.
        Assert.StartsWith("SUM|TESTPG|1-1|2|3|", records.Last())
        Assert.Equal("S", Sql(cs, "SELECT EDIASNCode FROM Loads"))
        Assert.Empty(Messages)
        ' Order rows 1 and 3 on stop 1 and row 2 on stop 2 still give one group per stop.
        Sql(cs, "UPDATE LoadItems SET StopNumber = '2' WHERE OrderRow = 2")
        ' Row 3 (4 units) joins stop 1, with a matching shipment item for item 5288.
        Sql(cs, "INSERT INTO LoadItems (LoadID, OrderID, OrderRow, LoadQty, StopNumber) VALUES (1, 1, 3, 4, '1')")
        Sql(cs, "INSERT INTO ShipmentItems (ShipmentID, OrderID, Row, Qty, ItemID) VALUES (1, 1, 3, 4, 5288)")
        ' Back to 'P' so the load is sent again.
        Sql(cs, "UPDATE Loads SET EDIASNCode = 'P'")
        Press(Function(f) f.btnProcessEDIASN)
        ' Skipping the first run's record count leaves only the newly appended records.
        Dim stops = Outbound("856data.txt").Skip(records.Length).Where(Function(r) r.StartsWith("HDR") OrElse r.StartsWith("SUM"))
        ' Stop 1 holds rows 1 and 3: 2 lines, 2 + 4 = 6 units; stop 2 holds row 2: 1 line, 1 unit.
        ' Headers are cut to 3 fields, sums to 5.
        Assert.Equal({"HDR|TESTPG|1-1", "SUM|TESTPG|1-1|2|6", "HDR|TESTPG|1-2", "SUM|TESTPG|1-2|1|1"}, stops.Select(Function(r) String.Join("|", r.Split("|"c).Take(If(r.StartsWith("HDR"), 3, 5)))))
        UnwrittenFileLeavesItPending(cs, Function(f) f.btnProcessEDIASN, "Loads", "EDIASNCode")
    End Sub

End Class
