Imports System.Data.SqlClient
Partial Public Class EDIProcessor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns pending EDI 850 headers into Orders and OrderItems in one pass over a joined reader.
    ''' Each outcome is logged to txtResponse and to the EDI log.
    ''' </summary>
    Private Sub btnProcessEDIData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcessEDI850Data.Click
        Dim cmd As New SqlCommand
        Dim cmdOrderInsert As New SqlCommand
        Dim cmdOrderExist As New SqlCommand
        Dim cmdOrderItemsInsert As New SqlCommand
        Dim cmdOrderSubTotalUpdate As New SqlCommand
        Dim cmdUpdateEDI As New SqlCommand
        Dim cmdUpdateEDIRows As New SqlCommand
        Dim cmdOrderItemExist As New SqlCommand
        Dim rs As SqlDataReader
        Dim Sql As String = ""
        Dim OrderInsertSQL As String = ""
        Dim OrderExistSQL As String = ""
        Dim OrderItemsInsertSQL As String = ""
        Dim OrderSubTotalUpdateSQL As String = ""
        Dim UpdateEDISQL As String = ""
        Dim UpdateEDIRowsSQL As String = ""
        Dim OrderItemExistSQL As String = ""
        ' The starting value is never stored, because every header change clears StatusNote first
        ' and only the failure branches give it text, which then goes into ImportNote.
        Dim StatusNote As String = "Success"
        ' 0 means "no header yet", so the first row always starts a new header.
        Dim KeyID As Long = 0
        ' PODate and ShipDate hold yyyyMMdd text from the header, or today's date when the
        ' header's value does not form a valid date. DatePO and DateShip hold the parsed dates.
        Dim PODate As String = ""
        Dim ShipDate As String = ""
        Dim DatePO As Date
        Dim DateShip As Date
        ' Holds the number of existing orders with the same customer and PO number. It is read
        ' once per header, before deciding whether to create the order.
        Dim OrderCount As Long = 0
        ' OrderID gates line processing. Nonzero means the current header produced an order, so
        ' its lines are inserted. Zero means the header failed or none has been read yet, so its
        ' lines are skipped. It also tells the break and the code after the loop whether there are
        ' totals to write.
        Dim OrderID As Long = 0
        ' Row is the line number given to the next inserted order line. It restarts at 1 whenever
        ' an order is created.
        Dim Row As Long = 0
        ' Every order created here gets this LocationID and a PlantID of 0.
        Dim LocationID As Long = 10
        Dim PlantID As Long = 0
        ' SubTotal and Miscellaneous accumulate for the current order only. The subtotal update
        ' writes them, with Total as their sum.
        Dim SubTotal As Double = 0
        Dim Miscellaneous As Double = 0
        Dim ItemPrice As Double = 0
        ' At most one transaction is open at a time. It is on DBConn2 and covers exactly one
        ' header's writes.
        Dim Transaction As SqlTransaction = Nothing
        Try
            ' The reader runs on DBConn and every write runs on DBConn2. An open SqlDataReader
            ' keeps its connection busy until it is closed, so commands sent on DBConn while the
            ' loop is reading would fail.
            cmd.Connection = MDI.DBConn
            cmdOrderInsert.Connection = MDI.DBConn2
            cmdOrderExist.Connection = MDI.DBConn2
            cmdOrderItemsInsert.Connection = MDI.DBConn2
            cmdOrderSubTotalUpdate.Connection = MDI.DBConn2
            cmdUpdateEDI.Connection = MDI.DBConn2
            cmdUpdateEDIRows.Connection = MDI.DBConn2
            cmdOrderItemExist.Connection = MDI.DBConn2
            ' Both connections are opened before the reader starts and before the first
            ' transaction is begun on DBConn2.
            OpenDBConnection()
            OpenDBConnection2()
            ' Returns one row per EDI detail line, with the header and customer columns repeated
            ' on each row. Every join is a LEFT JOIN, so a header still appears when its ship-to,
            ' customer or item lookup finds nothing. Those misses surface as 0 or an empty string
            ' through ISNULL.
            Sql = "SELECT EDI_HDR.ID AS HDRID,EDI_HDR.PartnerGroup,EDI_HDR.PONumber,EDI_HDR.PODate,EDI_HDR.ShipmentDate,EDI_ADD.AddressCode,ISNULL(EDI_HDR.ManualControl,'') AS ManualControl,"
            ' The customer columns feed the ship-to, bill-to and freight-billing fields of the new
            ' order. EDIAllowDuplicatePO is wrapped in ISNULL, so the duplicate test reads 0 when
            ' the flag is NULL.
            Sql = Sql & " ISNULL(Customer.ID,0) AS CustomerID,Customer.ShipTo,Customer.ShipAddress1,Customer.ShipAddress2,Customer.ShipCity,Customer.ShipState,Customer.ShipZip,Customer.ShipContact,Customer.ShipPhone1,Customer.ShipPhone2,Customer.ShipCell,Customer.ShipFax,Customer.ShipEmail,Customer.Name,Customer.Address1,Customer.Address2,Customer.City,Customer.State,Customer.Zip,Customer.Contact,Customer.Phone1,Customer.Phone2,Customer.Cell,Customer.Fax,Customer.Email,Customer.TermsID,Customer.ShipMethod,Customer.SalesRepID,Customer.FreightBilling,ISNULL(Customer.EDIAllowDuplicatePO,0) AS EDIAllowDuplicatePO,"
            ' EDI_DET supplies the PO line number, quantity, EDI price and UPC. DETID is the key
            ' that links each detail-level EDI table to the order line.
            Sql = Sql & " EDI_DET.POLineNumber,EDI_DET.Qty,EDI_DET.Price,EDI_DET.ConsumerPartNumber,EDI_DET.VendorPartNumber,EDI_DET.MfgPartNumber,EDI_DET.UPCNumber,EDI_DET.ID AS DETID,"
            ' These fields come from the ItemDetail matched by UPC. Each is wrapped in ISNULL, so
            ' an unmatched line reads ItemID 0, empty names and zero weight, cubes, cost, seats
            ' and price.
            Sql = Sql & " ISNULL(Item.ID,0) AS ItemID,ISNULL(Item.Name,'') AS ItemName,ISNULL(Item.Description,'') AS ItemDesc,ISNULL(ItemSize1.Name,'') AS BodyFabric,ISNULL(ItemSize2.Name,'') AS PillowFabric,ISNULL(ItemColor.Name,'') AS Misc,ISNULL(ItemDetail.Size1ID,0) AS BodyFabricID,ISNULL(ItemDetail.Size2ID,0) AS PillowFabricID,ISNULL(ItemDetail.ColorID,0) AS MiscID,ISNULL(ItemDetail.Weight,0) AS Weight,ISNULL(ItemDetail.Cubes,0) AS Cubes,ISNULL(ItemDetail.LandedCost,0) AS LandedCost,ISNULL(Item.Seats,0) AS Seats,ISNULL(ItemDetail.RetailPrice,0) AS RetailPrice,"
            ' The four tag columns are the candidates for the order line's EDICustomerTag. They
            ' are tried in the order the loop tests them.
            Sql = Sql & " ISNULL(EDI_ADD_CustomerTag.Name,'') AS CustomerTagADD,ISNULL(EDI_HFX_CustomerTag.FlexValue,'') AS CustomerTagHFX,ISNULL(EDI_HTX_CustomerTag.TextValue,'') AS CustomerTagHTX,ISNULL(EDI_DAD_CustomerTag.Name,'')+' - '+ISNULL(EDI_DAD_CustomerTag.AddressCode,'') AS CustomerTagDAD,"
            ' DocsRequired is searched for "855" to set the acknowledgement code.
            ' CustomerRetailPrice is the customer's base price for this exact item detail, and it
            ' is preferred over RetailPrice when it is above zero.
            Sql = Sql & " ISNULL(EDIPartners.DocsRequired,'') AS DocsRequired,ISNULL(Customer.RetainItemPrice,0) AS RetainItemPrice,ISNULL(CPH.CustomerID,0) AS CPHID,ISNULL(CPH.RetailPrice,0) AS CPHRetailPrice,ISNULL(ItemBasePrice.RetailPrice,0) AS CustomerRetailPrice"
            ' UPCCount tells the loop why a line's item was not found. Above 1 means the UPC is
            ' shared by several item details; 0 means it matched none.
            Sql = Sql & "  ,ISNULL(UPCCount.UPCCount,0) AS UPCCount,ISNULL(Customer.DiscountPercent,0) AS CustomerDiscountPercent"
            Sql = Sql & " FROM "
            ' EDI_HDR is the root table. Only its SHIPTO address is joined here, and that address
            ' code identifies the customer.
            Sql = Sql & " EDI_HDR LEFT JOIN EDI_ADD On EDI_HDR.ID=EDI_ADD.HDRID And EDI_ADD.Entity='SHIPTO'"
            ' The customer is found by partner group plus the SHIPTO address code. A header with
            ' no SHIPTO record or no matching customer gets CustomerID 0 and is reported as not
            ' found.
            Sql = Sql & " LEFT JOIN Customer ON EDI_HDR.PartnerGroup=Customer.EDIPartnerGroup AND EDI_Add.AddressCode=Customer.EDIAddressCode"
            ' These three joins fetch header-level tag sources: an RQ address, a TAG_ID flex value
            ' and any note text containing "Tag Cust".
            Sql = Sql & " LEFT JOIN EDI_ADD EDI_ADD_CustomerTag On EDI_HDR.ID=EDI_ADD_CustomerTag.HDRID And EDI_ADD_CustomerTag.Entity='RQ'"
            Sql = Sql & " LEFT JOIN EDI_HFX EDI_HFX_CustomerTag ON EDI_HDR.ID=EDI_HFX_CustomerTag.HDRID AND EDI_HFX_CustomerTag.Label='TAG_ID'"
            Sql = Sql & " LEFT JOIN EDI_HTX EDI_HTX_CustomerTag On EDI_HDR.ID=EDI_HTX_CustomerTag.HDRID And EDI_HTX_CustomerTag.TextValue Like '%Tag Cust%'"
            ' Each detail line becomes its own reader row. Because this is a LEFT JOIN, a header
            ' with no EDI_DET rows still yields one row, with NULL detail columns.
            Sql = Sql & " LEFT JOIN EDI_DET ON EDI_HDR.ID=EDI_DET.HDRID"
            ' The subquery counts ItemDetail rows per non-empty UPC. Details with an empty or NULL
            ' UPC are left out, so they never count toward a match.
            Sql = Sql & " LEFT JOIN (SELECT UPC,COUNT(UPC) AS UPCCount FROM ItemDetail WHERE ISNULL(UPC,'')<>'' GROUP BY UPC) UPCCount ON EDI_DET.UPCNumber=UPCCount.UPC "
            ' ItemDetail joins only when the line has a UPC and that UPC belongs to at most one
            ' ItemDetail. A UPC found on two details gives UPCCount 2, no ItemDetail and ItemID 0,
            ' so the line takes the "UPC on mulitple products" branch.
            Sql = Sql & " LEFT JOIN ItemDetail On UPCCount.UPC=ItemDetail.UPC And ISNULL(EDI_DET.UPCNumber,'')<>'' AND ISNULL(UPCCount.UPCCount,0)<=1"
            Sql = Sql & " LEFT JOIN Item On ItemDetail.ItemID=Item.ID LEFT JOIN ItemSize1 On ItemDetail.Size1ID=ItemSize1.ID LEFT JOIN ItemSize2 On ItemDetail.Size2ID=ItemSize2.ID LEFT JOIN ItemColor On ItemDetail.ColorID=ItemColor.ID  "
            ' EDI_DAD with entity SO is joined per detail line, so this tag source can differ
            ' between lines of one header.
            Sql = Sql & " LEFT JOIN EDI_DAD EDI_DAD_CustomerTag On EDI_DET.ID=EDI_DAD_CustomerTag.DETID And EDI_DAD_CustomerTag.Entity='SO'"
            Sql = Sql & " LEFT JOIN EDIPartners ON EDI_HDR.PartnerGroup=EDIPartners.PartnerCode"
            ' Price history is matched on the customer plus the full item, size and color key of
            ' the resolved ItemDetail.
            Sql = Sql & " LEFT JOIN CustomerPriceHistory CPH ON Customer.ID=CPH.CustomerID AND ItemDetail.ItemID=CPH.ItemID AND ItemDetail.Size1ID=CPH.Size1ID AND ItemDetail.Size2ID=CPH.Size2ID AND ItemDetail.ColorID=CPH.ColorID"
            ' ItemBasePrice is matched on the ItemDetail's AutoID and the customer. This gives a
            ' customer-specific price for that exact item detail.
            Sql = Sql & " LEFT JOIN ItemBasePrice ON ItemDetail.AutoID=ItemBasePrice.ItemDetailAutoID AND ItemBasePrice.CustomerID=Customer.ID"
            ' Only unfinished 850 headers with no order yet are read, and ManualControl 'B'
            ' excludes a header. A failed header is written back with Completed False and no
            ' OrderID, so it is read again on every later run until it succeeds.
            Sql = Sql & " WHERE ISNULL(EDI_HDR.DocumentType,'')='850' AND ISNULL(EDI_HDR.OrderID,0)=0 AND ISNULL(EDI_HDR.Completed,0)=0 AND ISNULL(EDI_HDR.ManualControl,'')<>'B' "
            ' The loop depends on this order. All rows of one header must be consecutive for the
            ' HDRID change test to work, and order rows are numbered in POLineNumber order.
            Sql = Sql & " ORDER BY EDI_HDR.ID,EDI_DET.POLineNumber"
            cmd.CommandText = Sql

            ' Counts orders with the header's customer and PO number. A count of zero lets the
            ' order be created without the other two conditions.
            OrderExistSQL = "SELECT ISNULL(COUNT(ID),0) AS OrderCount FROM Orders WHERE CustomerID=@CustomerID AND OrderNumber=@OrderNumber"
            cmdOrderExist.CommandText = OrderExistSQL
            ' Parameters are created once with placeholder values; inside the loop only their
            ' values change.
            cmdOrderExist.Parameters.Add(New SqlParameter("@CustomerID", SqlDbType.BigInt)).Value = 0
            cmdOrderExist.Parameters.Add(New SqlParameter("@OrderNumber", SqlDbType.VarChar)).Value = ""

            ' EnteredDate and EDIImportDate come from the server's GETDATE, not from parameters.
            OrderInsertSQL = "INSERT INTO Orders (OrderNumber, CustomerID, OrderDate, ShipDate, RequestedShipDate, ETA, "
            OrderInsertSQL = OrderInsertSQL & "ShipTo, ShipToAddress1, ShipToAddress2, ShipToCity, ShipToState, ShipToZip, ShipToContact, ShipToPhone1, ShipToPhone2, ShipToCell, ShipToFax, ShipToEmail, "
            OrderInsertSQL = OrderInsertSQL & "BillTo, BillToAddress1, BillToAddress2, BillToCity, BillToState, BillToZip, BillToContact, BillToPhone1, BillToPhone2, BillToCell, BillToFax, BillToEmail, "
            OrderInsertSQL = OrderInsertSQL & "TermsID, Status, ShipMethod, SubTotal, Freight, Miscellaneous, Tax, Total, Memo, SalesType, SalesRepID, DirectSale, TotalCost, FOB, PickupDelivery, RequestedDeliveryDate, LocationID, "
            OrderInsertSQL = OrderInsertSQL & "EnteredDate, EnteredBy, AppStatus, FreightBilling, FBName, FBAddress1, FBAddress2, FBCity, FBState, FBZip, MinOrderFee, CCFee, CITNotes,  "
            OrderInsertSQL = OrderInsertSQL & "PlantID, RequestedShipDateOrig, RequestedDeliveryDateOrig,OrderSource,EDIImportDate,EDIAckCode)"
            OrderInsertSQL = OrderInsertSQL & "VALUES (@OrderNumber, @CustomerID, @OrderDate, @ShipDate, @RequestedShipDate, @ETA, "
            OrderInsertSQL = OrderInsertSQL & "@ShipTo, @ShipToAddress1, @ShipToAddress2, @ShipToCity, @ShipToState, @ShipToZip, @ShipToContact, @ShipToPhone1, @ShipToPhone2, @ShipToCell, @ShipToFax, @ShipToEmail, "
            OrderInsertSQL = OrderInsertSQL & "@BillTo, @BillToAddress1, @BillToAddress2, @BillToCity, @BillToState, @BillToZip, @BillToContact, @BillToPhone1, @BillToPhone2, @BillToCell, @BillToFax, @BillToEmail, "
            OrderInsertSQL = OrderInsertSQL & "@TermsID, @Status, @ShipMethod, @SubTotal, @Freight, @Miscellaneous, @Tax, @Total, @Memo, @SalesType, @SalesRepID, @DirectSale, @TotalCost, @FOB, @PickupDelivery, @RequestedDeliveryDate, @LocationID, "
            OrderInsertSQL = OrderInsertSQL & "GETDATE(), @EnteredBy, @AppStatus, @FreightBilling, @FBName, @FBAddress1, @FBAddress2, @FBCity, @FBState, @FBZip, @MinOrderFee, @CCFee, @CITNotes, "
            ' The trailing SELECT scope_identity() makes the INSERT return the new order's
            ' identity. ExecuteScalar therefore yields the OrderID used for the lines and the EDI
            ' links.
            OrderInsertSQL = OrderInsertSQL & "@PlantID, @RequestedShipDateOrig, @RequestedDeliveryDateOrig,@OrderSource,GETDATE(),@EDIAckCode);SELECT scope_identity();"
            cmdOrderInsert.CommandText = OrderInsertSQL
            cmdOrderInsert.Parameters.Add(New SqlParameter("@OrderNumber", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@CustomerID", SqlDbType.BigInt)).Value = 0
            ' OrderDate is never reassigned in the loop, so every order created in one run gets
            ' the date taken here, when the parameters were built.
            cmdOrderInsert.Parameters.Add(New SqlParameter("@OrderDate", SqlDbType.DateTime)).Value = Now.Date
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipDate", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@RequestedShipDate", SqlDbType.DateTime)).Value = Now.Date
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ETA", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipTo", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToAddress1", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToAddress2", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToCity", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToState", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToZip", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToContact", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToPhone1", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToPhone2", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToCell", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToFax", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipToEmail", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillTo", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToAddress1", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToAddress2", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToCity", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToState", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToZip", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToContact", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToPhone1", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToPhone2", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToCell", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToFax", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@BillToEmail", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@TermsID", SqlDbType.BigInt)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@Status", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@ShipMethod", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@SubTotal", SqlDbType.Float)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@Freight", SqlDbType.Float)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@Miscellaneous", SqlDbType.Float)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@Tax", SqlDbType.Float)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@MinOrderFee", SqlDbType.Float)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@CCFee", SqlDbType.Float)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@Total", SqlDbType.Float)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@Memo", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@SalesType", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@SalesRepID", SqlDbType.BigInt)).Value = 0
            ' DirectSale, FOB, PickupDelivery and CITNotes are never assigned in the loop, so
            ' every order keeps these starting values.
            cmdOrderInsert.Parameters.Add(New SqlParameter("@DirectSale", SqlDbType.Bit)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@TotalCost", SqlDbType.Float)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@FOB", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@PickupDelivery", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@RequestedDeliveryDate", SqlDbType.DateTime)).Value = Now.Date
            ' LocationID is bound once from the local variable and stays the same for every order
            ' in the run.
            cmdOrderInsert.Parameters.Add(New SqlParameter("@LocationID", SqlDbType.BigInt)).Value = LocationID
            cmdOrderInsert.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            ' AppStatus starts as ImportStatus, but the loop sets it to "EDI" before every insert.
            ' The starting value therefore never reaches an order.
            cmdOrderInsert.Parameters.Add(New SqlParameter("@AppStatus", SqlDbType.VarChar)).Value = ImportStatus
            cmdOrderInsert.Parameters.Add(New SqlParameter("@FreightBilling", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@FBName", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@FBAddress1", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@FBAddress2", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@FBCity", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@FBState", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@FBZip", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@CITNotes", SqlDbType.VarChar)).Value = ""
            cmdOrderInsert.Parameters.Add(New SqlParameter("@PlantID", SqlDbType.BigInt)).Value = 0
            cmdOrderInsert.Parameters.Add(New SqlParameter("@RequestedShipDateOrig", SqlDbType.DateTime)).Value = Now.Date
            cmdOrderInsert.Parameters.Add(New SqlParameter("@RequestedDeliveryDateOrig", SqlDbType.DateTime)).Value = Now.Date
            ' OrderSource stays "EDI" for every order. EDIAckCode is replaced for each header
            ' according to DocsRequired.
            cmdOrderInsert.Parameters.Add(New SqlParameter("@OrderSource", SqlDbType.VarChar)).Value = "EDI"
            cmdOrderInsert.Parameters.Add(New SqlParameter("@EDIAckCode", SqlDbType.VarChar)).Value = ""

            ' Each order line stores per-unit values and their extensions, where each extension is
            ' Qty times the per-unit value. The insert runs with ExecuteNonQuery, so the trailing
            ' scope_identity() result is not read.
            OrderItemsInsertSQL = "INSERT INTO OrderItems (OrderID, Row, ItemID, ItemName, ItemDescription, Size1, Size2, Color, Size1ID, Size2ID, ColorID, Quantity, Shipped, PriceEach, PriceExt, WeightEach, WeightExt, CubesEach, CubesExt, CostEach, CostExt, SeatsEach, SeatsExt,EDICustomerTag)"
            OrderItemsInsertSQL = OrderItemsInsertSQL & "VALUES (@OrderID, @Row, @ItemID, @ItemName, @ItemDescription, @Size1, @Size2, @Color, @Size1ID, @Size2ID, @ColorID, @Quantity, @Shipped, @PriceEach, @PriceExt, @WeightEach, @WeightExt, @CubesEach, @CubesExt, @CostEach, @CostExt, @SeatsEach, @SeatsExt,@EDICustomerTag);SELECT scope_identity();"
            cmdOrderItemsInsert.CommandText = OrderItemsInsertSQL
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@Row", SqlDbType.BigInt)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@ItemID", SqlDbType.BigInt)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@ItemName", SqlDbType.VarChar)).Value = ""
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@ItemDescription", SqlDbType.VarChar)).Value = ""
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@Size1", SqlDbType.VarChar)).Value = ""
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@Size2", SqlDbType.VarChar)).Value = ""
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@Color", SqlDbType.VarChar)).Value = ""
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@Size1ID", SqlDbType.BigInt)).Value = ""
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@Size2ID", SqlDbType.BigInt)).Value = ""
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@ColorID", SqlDbType.BigInt)).Value = ""
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@Quantity", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@Shipped", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@PriceEach", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@PriceExt", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@WeightEach", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@WeightExt", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@CubesEach", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@CubesExt", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@CostEach", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@CostExt", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@SeatsEach", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@SeatsExt", SqlDbType.Float)).Value = 0
            cmdOrderItemsInsert.Parameters.Add(New SqlParameter("@EDICustomerTag", SqlDbType.VarChar)).Value = ""

            ' Runs once per order, after its last line: either at the next header change or after
            ' the loop. Total is computed in code as SubTotal plus the negative Miscellaneous.
            OrderSubTotalUpdateSQL = "UPDATE Orders SET Subtotal=@Subtotal,Miscellaneous=@Miscellaneous,Total=@Total WHERE ID=@OrderID"
            cmdOrderSubTotalUpdate.CommandText = OrderSubTotalUpdateSQL
            cmdOrderSubTotalUpdate.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            cmdOrderSubTotalUpdate.Parameters.Add(New SqlParameter("@Subtotal", SqlDbType.Float)).Value = 0
            cmdOrderSubTotalUpdate.Parameters.Add(New SqlParameter("@Miscellaneous", SqlDbType.Float)).Value = 0
            cmdOrderSubTotalUpdate.Parameters.Add(New SqlParameter("@Total", SqlDbType.Float)).Value = 0

            ' This text is only the starting CommandText. Before each execution the loop replaces
            ' it with the success or failure batch.
            UpdateEDISQL = "UPDATE EDI_HDR SET OrderID=@OrderID,Completed=@Completed,CompletedDate=GETDATE(),CompletedBy=@CompletedBy,ImportNote=@ImportNote WHERE ID=@HDRID"
            cmdUpdateEDI.CommandText = UpdateEDISQL
            cmdUpdateEDI.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdUpdateEDI.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            cmdUpdateEDI.Parameters.Add(New SqlParameter("@Completed", SqlDbType.Bit)).Value = False
            cmdUpdateEDI.Parameters.Add(New SqlParameter("@CompletedBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdUpdateEDI.Parameters.Add(New SqlParameter("@ImportNote", SqlDbType.VarChar)).Value = ""

            ' One batch links the detail-level EDI tables for a single DETID, and all of its
            ' statements share the same four parameters.
            UpdateEDIRowsSQL = "UPDATE EDI_DET SET OrderID=@OrderID,Row=@Row WHERE ID=@DETID;"
            UpdateEDIRowsSQL = UpdateEDIRowsSQL & "UPDATE EDI_DES SET OrderID=@OrderID,Row=@Row WHERE HDRID=@HDRID AND DETID=@DETID;"
            UpdateEDIRowsSQL = UpdateEDIRowsSQL & "UPDATE EDI_DAD SET OrderID=@OrderID,Row=@Row WHERE HDRID=@HDRID AND DETID=@DETID;"
            UpdateEDIRowsSQL = UpdateEDIRowsSQL & "UPDATE EDI_SDQ SET OrderID=@OrderID,Row=@Row WHERE HDRID=@HDRID AND DETID=@DETID;"
            UpdateEDIRowsSQL = UpdateEDIRowsSQL & "UPDATE EDI_RFI SET OrderID=@OrderID,Row=@Row WHERE HDRID=@HDRID AND DETID=@DETID;"
            UpdateEDIRowsSQL = UpdateEDIRowsSQL & "UPDATE EDI_SLN SET OrderID=@OrderID,Row=@Row WHERE HDRID=@HDRID AND DETID=@DETID;"
            UpdateEDIRowsSQL = UpdateEDIRowsSQL & "UPDATE EDI_DFX SET OrderID=@OrderID,Row=@Row WHERE HDRID=@HDRID AND DETID=@DETID;"
            UpdateEDIRowsSQL = UpdateEDIRowsSQL & "UPDATE EDI_DTX SET OrderID=@OrderID,Row=@Row WHERE HDRID=@HDRID AND DETID=@DETID;"
            ' The batch runs once per inserted order line, after that line's insert.
            cmdUpdateEDIRows.CommandText = UpdateEDIRowsSQL
            cmdUpdateEDIRows.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdUpdateEDIRows.Parameters.Add(New SqlParameter("@DETID", SqlDbType.BigInt)).Value = 0
            cmdUpdateEDIRows.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            cmdUpdateEDIRows.Parameters.Add(New SqlParameter("@Row", SqlDbType.BigInt)).Value = 0

            OrderItemExistSQL = "SELECT ISNULL(COUNT(*),0) FROM OrderItems WHERE OrderID=@OrderID AND ItemID=@ItemID AND Size1ID=@Size1ID AND Size2ID=@Size2ID AND ColorID=@ColorID"
            cmdOrderItemExist.CommandText = OrderItemExistSQL
            cmdOrderItemExist.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            cmdOrderItemExist.Parameters.Add(New SqlParameter("@ItemID", SqlDbType.BigInt)).Value = 0
            cmdOrderItemExist.Parameters.Add(New SqlParameter("@Size1ID", SqlDbType.BigInt)).Value = ""
            cmdOrderItemExist.Parameters.Add(New SqlParameter("@Size2ID", SqlDbType.BigInt)).Value = ""
            cmdOrderItemExist.Parameters.Add(New SqlParameter("@ColorID", SqlDbType.BigInt)).Value = ""

            ' The reader is opened on DBConn only after every write command has been prepared.
            rs = cmd.ExecuteReader
            Do While rs.Read
                ' Rows arrive grouped by header, so a change of HDRID marks the start of a new PO.
                ' The previous order's totals are written here, before OrderID is replaced. The
                ' last order has no following header, so its totals are written after the loop
                ' instead.
                If KeyID <> rs("HDRID") Then
                    ' Clearing StatusNote here means a successful header writes an empty
                    ' ImportNote and a failed one writes only its own reason.
                    StatusNote = ""
                    ' On the first header OrderID is still 0, so nothing is written. If the
                    ' previous header failed, OrderID is also 0, and no totals are written for it.
                    If OrderID <> 0 Then
                        cmdOrderSubTotalUpdate.Parameters("@OrderID").Value = OrderID
                        cmdOrderSubTotalUpdate.Parameters("@Subtotal").Value = SubTotal
                        cmdOrderSubTotalUpdate.Parameters("@Miscellaneous").Value = Miscellaneous
                        cmdOrderSubTotalUpdate.Parameters("@Total").Value = SubTotal + Miscellaneous
                        cmdOrderSubTotalUpdate.ExecuteNonQuery()
                    End If
                    ' Each header's order, lines, totals and EDI updates are kept together: the
                    ' previous header's are committed here and this header's start a transaction.
                    If Transaction IsNot Nothing Then Transaction.Commit()
                    ' The new transaction covers the order insert, its lines and its EDI links. At
                    ' the next break it also covers the totals update, which runs before the
                    ' commit.
                    Transaction = MDI.DBConn2.BeginTransaction()
                    ' SqlCommand refuses to run on a connection that has a pending local
                    ' transaction unless its Transaction property is that transaction. For that
                    ' reason all seven write commands are rebound to each new transaction.
                    For Each cmdWrite As SqlCommand In {cmdOrderInsert, cmdOrderExist, cmdOrderItemsInsert, cmdOrderSubTotalUpdate, cmdUpdateEDI, cmdUpdateEDIRows, cmdOrderItemExist}
                        cmdWrite.Transaction = Transaction
                    Next

                    ' The query wraps CustomerID in ISNULL with 0, so this test never meets
                    ' DBNull.
                    If rs("CustomerID") <> 0 Then
                        cmdOrderExist.Parameters("@CustomerID").Value = rs("CustomerID")
                        cmdOrderExist.Parameters("@OrderNumber").Value = rs("PONumber")
                        ' The count is read with ExecuteScalar and passed through GetValue into
                        ' OrderCount.
                        OrderCount = GetValue(cmdOrderExist.ExecuteScalar)
                        ' An order is created when none exists for this customer and PO number,
                        ' when the customer allows duplicate POs, or when ManualControl is "A",
                        ' which bypasses the duplicate check. VB's Or evaluates every operand. The
                        ' ISNULL in the query keeps EDIAllowDuplicatePO and ManualControl from
                        ' being DBNull here.
                        If OrderCount = 0 Or (rs("EDIAllowDuplicatePO") And OrderCount > 0) Or (rs("ManualControl") = "A") Then
                            ' The header's yyyyMMdd text is rearranged to month/day/year only to
                            ' test it. Appending an empty string turns the value into text before
                            ' Mid cuts it. Text that does not form a date, such as an empty value,
                            ' is replaced by today's date in yyyyMMdd.
                            If IsDate(Mid(rs("PODate") & "", 5, 2) & "/" & Mid(rs("PODate") & "", 7, 2) & "/" & Mid(rs("PODate") & "", 1, 4)) Then
                                PODate = rs("PODate")
                            Else
                                PODate = Format(Now.Date, "yyyyMMdd")
                            End If
                            ' The ship date gets the same test and the same fallback to today.
                            If IsDate(Mid(rs("ShipmentDate") & "", 5, 2) & "/" & Mid(rs("ShipmentDate") & "", 7, 2) & "/" & Mid(rs("ShipmentDate") & "", 1, 4)) Then
                                ShipDate = rs("ShipmentDate")
                            Else
                                ShipDate = Format(Now.Date, "yyyyMMdd")
                            End If

                            ' Rearranges the eight-character yyyyMMdd text into MM/dd/yyyy:
                            ' characters 5-6 become the month, 7-8 the day and 1-4 the year. CDate
                            ' reads the result with the current culture, so this month-first order
                            ' only parses as intended where that culture puts the month first.
                            DatePO = CDate(Mid(PODate, 5, 2) & "/" & Mid(PODate, 7, 2) & "/" & Mid(PODate, 1, 4))
                            DateShip = CDate(Mid(ShipDate, 5, 2) & "/" & Mid(ShipDate, 7, 2) & "/" & Mid(ShipDate, 1, 4))

                            ' The PO number becomes the order number, which is also the value the
                            ' duplicate check compares against.
                            cmdOrderInsert.Parameters("@OrderNumber").Value = rs("PONumber")
                            cmdOrderInsert.Parameters("@CustomerID").Value = rs("CustomerID")
                            ' ShipDate is left empty. The EDI ship date goes into the requested
                            ' and original ship and delivery dates instead.
                            cmdOrderInsert.Parameters("@ShipDate").Value = ""
                            cmdOrderInsert.Parameters("@RequestedShipDate").Value = DateShip
                            cmdOrderInsert.Parameters("@ETA").Value = ""
                            ' The customer columns are not wrapped in ISNULL, so a NULL customer
                            ' field reaches the parameter as DBNull and is stored as NULL.
                            cmdOrderInsert.Parameters("@ShipTo").Value = rs("ShipTo")
                            cmdOrderInsert.Parameters("@ShipToAddress1").Value = rs("ShipAddress1")
                            cmdOrderInsert.Parameters("@ShipToAddress2").Value = rs("ShipAddress2")
                            cmdOrderInsert.Parameters("@ShipToCity").Value = rs("ShipCity")
                            cmdOrderInsert.Parameters("@ShipToState").Value = rs("ShipState")
                            cmdOrderInsert.Parameters("@ShipToZip").Value = rs("ShipZip")
                            cmdOrderInsert.Parameters("@ShipToContact").Value = rs("ShipContact")
                            cmdOrderInsert.Parameters("@ShipToPhone1").Value = rs("ShipPhone1")
                            cmdOrderInsert.Parameters("@ShipToPhone2").Value = rs("ShipPhone2")
                            cmdOrderInsert.Parameters("@ShipToCell").Value = rs("ShipCell")
                            cmdOrderInsert.Parameters("@ShipToFax").Value = rs("ShipFax")
                            cmdOrderInsert.Parameters("@ShipToEmail").Value = rs("ShipEmail")
                            ' Bill-to and the FB fields are both filled from the customer's main
                            ' name and address. Ship-to comes from the customer's ship fields, not
                            ' from the EDI SHIPTO address.
                            cmdOrderInsert.Parameters("@BillTo").Value = rs("Name")
                            cmdOrderInsert.Parameters("@BillToAddress1").Value = rs("Address1")
                            cmdOrderInsert.Parameters("@BillToAddress2").Value = rs("Address2")
                            cmdOrderInsert.Parameters("@BillToCity").Value = rs("City")
                            cmdOrderInsert.Parameters("@BillToState").Value = rs("State")
                            cmdOrderInsert.Parameters("@BillToZip").Value = rs("Zip")
                            cmdOrderInsert.Parameters("@BillToContact").Value = rs("Contact")
                            cmdOrderInsert.Parameters("@BillToPhone1").Value = rs("Phone1")
                            cmdOrderInsert.Parameters("@BillToPhone2").Value = rs("Phone2")
                            cmdOrderInsert.Parameters("@BillToCell").Value = rs("Cell")
                            cmdOrderInsert.Parameters("@BillToFax").Value = rs("Fax")
                            cmdOrderInsert.Parameters("@BillToEmail").Value = rs("Email")
                            cmdOrderInsert.Parameters("@TermsID").Value = rs("TermsID")
                            ' Each order starts Open, with sales type Retail and zero money
                            ' fields. The real subtotal, discount and total are written later by
                            ' the subtotal update.
                            cmdOrderInsert.Parameters("@Status").Value = "Open"
                            cmdOrderInsert.Parameters("@ShipMethod").Value = rs("ShipMethod")
                            cmdOrderInsert.Parameters("@SubTotal").Value = 0
                            cmdOrderInsert.Parameters("@Freight").Value = 0
                            cmdOrderInsert.Parameters("@Miscellaneous").Value = 0
                            cmdOrderInsert.Parameters("@Tax").Value = 0
                            cmdOrderInsert.Parameters("@MinOrderFee").Value = 0
                            cmdOrderInsert.Parameters("@CCFee").Value = 0
                            cmdOrderInsert.Parameters("@Total").Value = 0
                            cmdOrderInsert.Parameters("@Memo").Value = ""
                            cmdOrderInsert.Parameters("@SalesType").Value = "Retail"
                            ' SalesRepID, like TermsID, ShipMethod and FreightBilling, is copied
                            ' from the customer record.
                            cmdOrderInsert.Parameters("@SalesRepID").Value = rs("SalesRepID")
                            cmdOrderInsert.Parameters("@TotalCost").Value = 0
                            cmdOrderInsert.Parameters("@RequestedDeliveryDate").Value = DateShip
                            cmdOrderInsert.Parameters("@AppStatus").Value = "EDI"
                            cmdOrderInsert.Parameters("@FreightBilling").Value = rs("FreightBilling")
                            cmdOrderInsert.Parameters("@FBName").Value = rs("Name")
                            cmdOrderInsert.Parameters("@FBAddress1").Value = rs("Address1")
                            cmdOrderInsert.Parameters("@FBAddress2").Value = rs("Address2")
                            cmdOrderInsert.Parameters("@FBCity").Value = rs("City")
                            cmdOrderInsert.Parameters("@FBState").Value = rs("State")
                            cmdOrderInsert.Parameters("@FBZip").Value = rs("Zip")
                            ' PlantID is the local value 0 on every order.
                            cmdOrderInsert.Parameters("@PlantID").Value = PlantID
                            cmdOrderInsert.Parameters("@RequestedShipDateOrig").Value = DateShip
                            cmdOrderInsert.Parameters("@RequestedDeliveryDateOrig").Value = DateShip
                            ' DocsRequired is searched as text, so any occurrence of "855" in it
                            ' sets the code "P".
                            If InStr(rs("DocsRequired"), "855") > 0 Then
                                cmdOrderInsert.Parameters("@EDIAckCode").Value = "P"
                            Else
                                cmdOrderInsert.Parameters("@EDIAckCode").Value = ""
                            End If

                            ' Totals and the row counter restart for the new order, and its line
                            ' items start at row 1.
                            OrderID = cmdOrderInsert.ExecuteScalar
                            ' The log line records the new order ID with the PO number and the
                            ' yyyyMMdd dates actually used, including today's date wherever the
                            ' fallback applied.
                            LogEDI(txtFileName.Text, "Order Created: " & OrderID & " PO Number: " & rs("PONumber") & " PO Date: " & PODate & " Ship Date: " & ShipDate, "")
                            SubTotal = 0
                            Miscellaneous = 0
                            Row = 1
                        Else
                            ' OrderCount 1 with EDIAllowDuplicatePO 0 and an empty ManualControl
                            ' makes all three tests false. No order is made, and the header is
                            ' recorded as failed with "Duplicate Order Exist".
                            OrderID = 0
                            txtResponse.Text = txtResponse.Text & "Duplicate PO Not Allowed: " & rs("PartnerGroup") & " - " & rs("AddressCode") & " - PO #: " & rs("PONumber") & vbCrLf
                            LogEDI(txtFileName.Text, "Duplicate PO Not Allowed: " & rs("PartnerGroup") & " - " & rs("AddressCode") & " - PO #: " & rs("PONumber"), "ERROR")
                            StatusNote = "Duplicate Order Exist"
                        End If
                    Else
                        ' CustomerID 0 means the partner group and SHIPTO address code matched no
                        ' customer. No duplicate check runs, and the header fails with "Customer
                        ' Record Not Found".
                        OrderID = 0
                        txtResponse.Text = txtResponse.Text & "Customer Not Found: " & rs("PartnerGroup") & " - " & rs("AddressCode") & " - PO #:" & rs("PONumber") & vbCrLf
                        LogEDI(txtFileName.Text, "Customer Not Found: " & rs("PartnerGroup") & " - " & rs("AddressCode") & " - PO #:" & rs("PONumber"), "ERROR")
                        StatusNote = "Customer Record Not Found"
                    End If
                    ' Success and failure use different batches. CommandText is reset on both
                    ' paths, so the text left over from the previous header never runs. On
                    ' success, the header and its header-level tables get the new OrderID and
                    ' Completed is set to True.
                    If OrderID <> 0 Then
                        UpdateEDISQL = "UPDATE EDI_HDR SET OrderID=@OrderID,Completed=@Completed,CompletedDate=GETDATE(),CompletedBy=@CompletedBy,ImportNote=@ImportNote WHERE ID=@HDRID;"
                        UpdateEDISQL = UpdateEDISQL & "UPDATE EDI_ADD SET OrderID=@OrderID WHERE HDRID=@HDRID;"
                        UpdateEDISQL = UpdateEDISQL & "UPDATE EDI_CON SET OrderID=@OrderID WHERE HDRID=@HDRID;"
                        UpdateEDISQL = UpdateEDISQL & "UPDATE EDI_HFX SET OrderID=@OrderID WHERE HDRID=@HDRID;"
                        UpdateEDISQL = UpdateEDISQL & "UPDATE EDI_HTX SET OrderID=@OrderID WHERE HDRID=@HDRID;"
                        UpdateEDISQL = UpdateEDISQL & "UPDATE EDI_SUM SET OrderID=@OrderID WHERE HDRID=@HDRID;"
                        ' All six statements share @OrderID and @HDRID. ImportNote is cleared on
                        ' success.
                        cmdUpdateEDI.CommandText = UpdateEDISQL
                        cmdUpdateEDI.Parameters("@OrderID").Value = OrderID
                        cmdUpdateEDI.Parameters("@HDRID").Value = rs("HDRID")
                        cmdUpdateEDI.Parameters("@Completed").Value = True
                        cmdUpdateEDI.Parameters("@ImportNote").Value = ""
                    Else
                        ' The failure batch leaves OrderID and the header-level tables untouched
                        ' and records the reason in ImportNote.
                        UpdateEDISQL = "UPDATE EDI_HDR SET Completed=@Completed,CompletedDate=GETDATE(),CompletedBy=@CompletedBy,ImportNote=@ImportNote WHERE ID=@HDRID"
                        cmdUpdateEDI.CommandText = UpdateEDISQL
                        cmdUpdateEDI.Parameters("@OrderID").Value = 0
                        cmdUpdateEDI.Parameters("@HDRID").Value = rs("HDRID")
                        cmdUpdateEDI.Parameters("@Completed").Value = False
                        cmdUpdateEDI.Parameters("@ImportNote").Value = StatusNote
                    End If
                    ' Runs once per header on either path, inside that header's transaction.
                    cmdUpdateEDI.ExecuteNonQuery()
                End If

                ' Only the first row of a header passes through the break, but this part runs on
                ' every row, including the first. It is skipped for all rows of a failed header.
                If OrderID <> 0 Then
                    cmdOrderItemsInsert.Parameters("@OrderID").Value = OrderID
                    ' Row comes from the counter, so line numbers follow the POLineNumber sort
                    ' rather than the PO's own line numbers.
                    cmdOrderItemsInsert.Parameters("@Row").Value = Row

                    ' ItemID 0 means the UPC join found no single ItemDetail.
                    If rs("ItemID") <> 0 Then
                        ' A customer-specific base price wins when it is above zero; otherwise the
                        ' catalogue RetailPrice is used. Unmatched lines get a price of 0.
                        If GetValue(rs("CustomerRetailPrice")) > 0 Then
                            ItemPrice = GetValue(rs("CustomerRetailPrice"))
                        Else
                            ItemPrice = GetValue(rs("RetailPrice"))
                        End If
                    Else
                        ItemPrice = 0
                    End If

                    If rs("ItemID") <> 0 Then
                        cmdOrderItemsInsert.Parameters("@ItemID").Value = rs("ItemID")
                        cmdOrderItemsInsert.Parameters("@ItemName").Value = rs("ItemName")
                        ' With ItemPrice 450 and an EDI Price of 425, the description becomes
                        ' "Price Difference". An EDI Price of 0 or 450 keeps the item's own
                        ' description.
                        If ItemPrice <> GetValue(rs("Price")) And GetValue(rs("Price")) > 0 Then
                            cmdOrderItemsInsert.Parameters("@ItemDescription").Value = "Price Difference"
                        Else
                            cmdOrderItemsInsert.Parameters("@ItemDescription").Value = rs("ItemDesc")
                        End If
                        cmdOrderItemsInsert.Parameters("@Size1").Value = rs("BodyFabric")
                        cmdOrderItemsInsert.Parameters("@Size2").Value = rs("PillowFabric")
                        cmdOrderItemsInsert.Parameters("@Color").Value = rs("Misc")
                        cmdOrderItemsInsert.Parameters("@Size1ID").Value = rs("BodyFabricID")
                        cmdOrderItemsInsert.Parameters("@Size2ID").Value = rs("PillowFabricID")
                        cmdOrderItemsInsert.Parameters("@ColorID").Value = rs("MiscID")
                        ' Qty 3 with Weight 40 stores WeightEach 40 and WeightExt 120. Cubes,
                        ' landed cost and seats are extended the same way.
                        cmdOrderItemsInsert.Parameters("@Quantity").Value = GetValue(rs("Qty"))
                        cmdOrderItemsInsert.Parameters("@Shipped").Value = 0
                        cmdOrderItemsInsert.Parameters("@PriceEach").Value = ItemPrice
                        cmdOrderItemsInsert.Parameters("@PriceExt").Value = GetValue(rs("Qty")) * ItemPrice
                        cmdOrderItemsInsert.Parameters("@WeightEach").Value = GetValue(rs("Weight"))
                        cmdOrderItemsInsert.Parameters("@WeightExt").Value = GetValue(rs("Qty")) * GetValue(rs("Weight"))
                        cmdOrderItemsInsert.Parameters("@CubesEach").Value = GetValue(rs("Cubes"))
                        cmdOrderItemsInsert.Parameters("@CubesExt").Value = GetValue(rs("Qty")) * GetValue(rs("Cubes"))
                        cmdOrderItemsInsert.Parameters("@CostEach").Value = GetValue(rs("LandedCost"))
                        cmdOrderItemsInsert.Parameters("@CostExt").Value = GetValue(rs("Qty")) * GetValue(rs("LandedCost"))
                        cmdOrderItemsInsert.Parameters("@SeatsEach").Value = GetValue(rs("Seats"))
                        cmdOrderItemsInsert.Parameters("@SeatsExt").Value = GetValue(rs("Qty")) * GetValue(rs("Seats"))
                        ' Tags are taken in this order: the RQ address name, then the TAG_ID flex
                        ' value, then note text containing "Tag Cust", then the SO detail address.
                        ' The DAD column is built as name + ' - ' + code with ISNULL on both
                        ' parts, so " - " on its own means there is no DAD record.
                        If rs("CustomerTagADD") <> "" Then
                            cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = rs("CustomerTagADD")
                        Else
                            If rs("CustomerTagHFX") <> "" Then
                                cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = rs("CustomerTagHFX")
                            Else
                                If rs("CustomerTagHTX") <> "" Then
                                    cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = rs("CustomerTagHTX")
                                Else
                                    If rs("CustomerTagDAD") <> " - " Then
                                        cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = rs("CustomerTagDAD")
                                    Else
                                        cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = ""
                                    End If
                                End If
                            End If
                        End If
                        ' The subtotal uses the system price chosen above, not the EDI price.
                        SubTotal = SubTotal + (GetValue(rs("Qty")) * ItemPrice)
                        ' Miscellaneous is recomputed from the running SubTotal on every row
                        ' rather than added to. After the last line it equals the whole subtotal
                        ' times the discount percent, negated. SubTotal 1000 with
                        ' CustomerDiscountPercent 0.1 gives -100, and the update then writes Total
                        ' 900.
                        Miscellaneous = SubTotal * GetValue(rs("CustomerDiscountPercent")) * -1
                        txtResponse.Text = txtResponse.Text & "Row Number: " & Row & " UPC: " & rs("UPCNumber") & " INSERTED" & vbCrLf
                        LogEDI(txtFileName.Text, "Row Number: " & Row & " UPC: " & rs("UPCNumber") & " INSERTED", "")
                    Else
                        ' Lines whose UPC did not resolve to exactly one item are still inserted,
                        ' using the fixed item, size and color IDs and labels below. This keeps
                        ' Row numbering and the EDI detail links covering every PO line.
                        cmdOrderItemsInsert.Parameters("@ItemID").Value = 5288

                        ' UPCCount above 1 means the UPC exists on several item details. Otherwise
                        ' the line had no UPC, or one that matches no item detail.
                        If GetValue(rs("UPCCount")) > 1 Then
                            cmdOrderItemsInsert.Parameters("@ItemName").Value = "UPC on mulitple products"
                            cmdOrderItemsInsert.Parameters("@ItemDescription").Value = "UPC on mulitple products"
                        Else
                            cmdOrderItemsInsert.Parameters("@ItemName").Value = "EDI Not Found"
                            cmdOrderItemsInsert.Parameters("@ItemDescription").Value = "EDI Not Found"
                        End If
                        cmdOrderItemsInsert.Parameters("@Size1").Value = "EDI"
                        cmdOrderItemsInsert.Parameters("@Size2").Value = "EDI"
                        cmdOrderItemsInsert.Parameters("@Color").Value = "NA"
                        cmdOrderItemsInsert.Parameters("@Size1ID").Value = 3055
                        cmdOrderItemsInsert.Parameters("@Size2ID").Value = 2044
                        cmdOrderItemsInsert.Parameters("@ColorID").Value = 5
                        cmdOrderItemsInsert.Parameters("@Quantity").Value = GetValue(rs("Qty"))
                        cmdOrderItemsInsert.Parameters("@Shipped").Value = 0
                        ' ItemPrice is 0 on this branch, so PriceEach and PriceExt are both 0.
                        cmdOrderItemsInsert.Parameters("@PriceEach").Value = ItemPrice
                        cmdOrderItemsInsert.Parameters("@PriceExt").Value = GetValue(rs("Qty")) * ItemPrice
                        cmdOrderItemsInsert.Parameters("@WeightEach").Value = 0
                        cmdOrderItemsInsert.Parameters("@WeightExt").Value = 0
                        cmdOrderItemsInsert.Parameters("@CubesEach").Value = 0
                        cmdOrderItemsInsert.Parameters("@CubesExt").Value = 0
                        cmdOrderItemsInsert.Parameters("@CostEach").Value = 0
                        cmdOrderItemsInsert.Parameters("@CostExt").Value = 0
                        cmdOrderItemsInsert.Parameters("@SeatsEach").Value = 0
                        cmdOrderItemsInsert.Parameters("@SeatsExt").Value = 0
                        ' Tags are chosen in the same order as for matched lines.
                        If rs("CustomerTagADD") <> "" Then
                            cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = rs("CustomerTagADD")
                        Else
                            If rs("CustomerTagHFX") <> "" Then
                                cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = rs("CustomerTagHFX")
                            Else
                                If rs("CustomerTagHTX") <> "" Then
                                    cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = rs("CustomerTagHTX")
                                Else
                                    If rs("CustomerTagDAD") <> " - " Then
                                        cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = rs("CustomerTagDAD")
                                    Else
                                        cmdOrderItemsInsert.Parameters("@EDICustomerTag").Value = ""
                                    End If
                                End If
                            End If
                        End If

                        ' For these lines the subtotal takes the EDI price, while the order line
                        ' itself carries 0.
                        SubTotal = SubTotal + (GetValue(rs("Qty")) * GetValue(rs("Price")))
                        ' As on matched lines, the discount is recomputed from the whole running
                        ' subtotal.
                        Miscellaneous = SubTotal * GetValue(rs("CustomerDiscountPercent")) * -1

                        ' The message follows the same UPCCount test that chose the item name
                        ' above.
                        If GetValue(rs("UPCCount")) > 1 Then
                            txtResponse.Text = txtResponse.Text & "Row Number: " & Row & " UPC: " & rs("UPCNumber") & " UPC on multiple products" & vbCrLf
                            LogEDI(txtFileName.Text, "Row Number: " & Row & " UPC: " & rs("UPCNumber") & " UPC on multiple products", "WARNING")
                        Else
                            txtResponse.Text = txtResponse.Text & "Row Number: " & Row & " UPC: " & rs("UPCNumber") & " NOT FOUND" & vbCrLf
                            LogEDI(txtFileName.Text, "Row Number: " & Row & " UPC: " & rs("UPCNumber") & " NOT FOUND", "WARNING")
                        End If
                    End If
                    ' One order line is inserted for each reader row of a successful header,
                    ' whether its item was matched or not.
                    cmdOrderItemsInsert.ExecuteNonQuery()

                    ' On unmatched lines ItemPrice is 0, so any positive EDI price also produces
                    ' this warning.
                    If ItemPrice <> GetValue(rs("Price")) Then
                        ' The two Double values are compared exactly, so any difference at all
                        ' produces the warning.
                        txtResponse.Text = txtResponse.Text & "Row Number: " & Row & " Price Difference: EDI Price - " & GetValue(rs("Price")) & " Fusion Price - " & ItemPrice & vbCrLf
                        LogEDI(txtFileName.Text, "Row Number: " & Row & " Price Difference: EDI Price - " & GetValue(rs("Price")) & " Fusion Price - " & ItemPrice, "WARNING")
                    End If

                    ' Links the EDI detail record, and every detail-level segment table for this
                    ' DETID, to the order and its row number.
                    cmdUpdateEDIRows.Parameters("@OrderID").Value = OrderID
                    ' @Row is the row number of the order line just inserted.
                    cmdUpdateEDIRows.Parameters("@Row").Value = Row
                    cmdUpdateEDIRows.Parameters("@HDRID").Value = rs("HDRID")
                    cmdUpdateEDIRows.Parameters("@DETID").Value = rs("DETID")
                    cmdUpdateEDIRows.ExecuteNonQuery()
                    ' Row advances only when an order line was inserted, so rows are numbered 1,
                    ' 2, 3 and so on within each order.
                    Row = Row + 1
                End If
                ' KeyID is updated on every row, including rows of failed headers, so only the
                ' first row of each header triggers the break.
                KeyID = rs("HDRID")
            Loop
            ' Closing rs releases DBConn. The last header's transaction on DBConn2 is still open
            ' at this point.
            rs.Close()

            ' Writes the totals of the final order, which the header-change test inside the loop
            ' never reaches.
            If OrderID <> 0 Then

                cmdOrderSubTotalUpdate.Parameters("@OrderID").Value = OrderID
                cmdOrderSubTotalUpdate.Parameters("@Subtotal").Value = SubTotal
                cmdOrderSubTotalUpdate.Parameters("@Miscellaneous").Value = Miscellaneous
                cmdOrderSubTotalUpdate.Parameters("@Total").Value = SubTotal + Miscellaneous
                cmdOrderSubTotalUpdate.ExecuteNonQuery()
            End If
            ' Commits the last header's work, including the totals just written. When no headers
            ' were pending, no transaction was started and nothing is committed.
            If Transaction IsNot Nothing Then Transaction.Commit()

        Catch ex As Exception
            ' The header being processed is rolled back, with its order and lines, so the next run
            ' reads it again. Headers committed before it keep their orders, and the next run skips
            ' them because they have an OrderID.
            If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then Transaction.Rollback()
            ' The full exception text, with its stack trace, is shown to the user, and the run
            ' stops.
            MessageBox.Show(ex.ToString)
        Finally
            ' Both connections are closed here whether or not the loop finished.
            CloseDBConnection()
            CloseDBConnection2()
        End Try
    End Sub

End Class
