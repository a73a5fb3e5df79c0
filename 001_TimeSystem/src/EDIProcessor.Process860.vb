' Turns pending EDI 860 purchase-order change documents into line items on EDI orders that already
' exist, matched by customer and PO number. A single button handler reads one joined result set of
' headers, detail lines, matched products, prices and customer tags, sorted by header and PO line,
' and walks it row by row. The current header, the matched order and the running totals carry from
' one row to the next. Each time the header ID changes, the previous order's totals are written, a
' change report is queued for email, and the new header is looked up and stamped. After the last
' row the same closing step runs once more for the final header.
Imports System.Data.SqlClient
Imports TimeSystemReportingClass

Partial Public Class EDIProcessor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads rows on MDI.DBConn while every lookup and write goes through MDI.DBConn2, because an
    ''' open SqlDataReader holds its connection until it is closed. A header is linked and marked
    ''' completed only when its ship-to customer resolves and an EDI order with the same PO number
    ''' exists. Otherwise it stays open, with an ImportNote giving the reason. Lines whose Row
    ''' already exists on the order are not inserted again, but they still add to the totals.
    ''' </summary>
    Private Sub btnProcessEDI860Data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcessEDI860Data.Click
        ' The commands are created once and their parameters reused by name for every row, so each
        ' loop pass only reassigns values.
        Dim HdrCmd As New SqlCommand
        Dim OrderNumberCmd As New SqlCommand
        Dim OrderItemCheckCmd As New SqlCommand
        Dim OrderItemCmd As New SqlCommand
        Dim OrderUpdateCmd As New SqlCommand
        Dim UpdateHDRCmd As New SqlCommand
        Dim UpdateChildTables As New SqlCommand
        Dim OrderItemCountCheck As New SqlCommand
        Dim OrderEmailCmd As New SqlCommand
        Dim dr As SqlDataReader


        Dim sqlSelectHdrString As String = ""
        Dim sqlSelectCustomerString As String = ""
        Dim sqlSelectOrderString As String = ""
        Dim sqlSelectOrderItemString As String = ""
        Dim sqlUpdateOrder As String = ""
        Dim sqlUpdateStatus As String = ""
        Dim sqlUpdateChildTables As String = ""
        Dim sqlSelectItemCheckString As String = ""
        Dim sqlInsertEmail As String = ""
        Dim errormessage As String = "Success"
        ' Header ID of the previous row. It starts at 0, so the first row read is treated as a new
        ' header unless its HDRID is 0.
        Dim curHDRID As Long = 0
        Dim SOEmail As String = ""
        ' Assigned at the bottom of each row, so when a new header is detected it still holds the
        ' previous header's partner address, which is the one the closing email needs.
        Dim SalesServiceEmail As String = ""
        Dim salespersonID As String = ""

        Dim customerid As Long = 0
        ' Order matched for the current header. A value of 0 means no order, which routes every
        ' line of that header to the non-insert branch and skips the closing totals update.
        Dim orderid As Long = 0
        ' Taken from the EDI POLineNumber and used as the OrderItems Row, so order lines and PO
        ' lines share one numbering.
        Dim orderrow As Long = 0

        ' Count of OrderItems already on the order with the current Row; it is refreshed only when
        ' orderid is nonzero.
        Dim cnt As Long = 0
        Dim upccnt As Long = 10

        ' Running subtotal for the current order; it is reset to 0 only when a new header's order
        ' is found.
        Dim totalamount As Double = 0
        ' Held as a negative amount so that Total = Subtotal + Miscellaneous.
        Dim discountamt As Double = 0
        ' Catalog price written on the inserted line; it is 0 for lines without a matched item.
        Dim defaultprice As Double = 0


        Try
            ' The reader runs alone on DBConn; everything executed while it is open uses DBConn2.
            HdrCmd.Connection = MDI.DBConn
            OrderNumberCmd.Connection = MDI.DBConn2
            OrderItemCheckCmd.Connection = MDI.DBConn2
            OrderItemCmd.Connection = MDI.DBConn2
            OrderUpdateCmd.Connection = MDI.DBConn2
            UpdateHDRCmd.Connection = MDI.DBConn2
            UpdateChildTables.Connection = MDI.DBConn2
            OrderItemCountCheck.Connection = MDI.DBConn2
            OrderEmailCmd.Connection = MDI.DBConn2

            ' Both connections are opened before any command runs, and the Finally block closes
            ' both even after an error.
            OpenDBConnection()
            OpenDBConnection2()

            ' Produces one flat row per EDI detail line, with header, ship-to customer, matched
            ' product, price and customer-tag columns repeated on every row. The ISNULL defaults
            ' let the loop compare against 0 or an empty string instead of DBNull.
            sqlSelectHdrString = "SELECT EDI_HDR.ID AS HDRID,EDI_HDR.PartnerGroup,EDI_HDR.PONumber,EDI_HDR.PODate,EDI_HDR.ShipmentDate,EDI_ADD.AddressCode,ISNULL(EDI_HDR.ManualControl,'') AS ManualControl,"
            sqlSelectHdrString &= " ISNULL(Customer.ID,0) AS CustomerID,Customer.ShipTo,Customer.ShipAddress1,Customer.ShipAddress2,Customer.ShipCity,Customer.ShipState,Customer.ShipZip,Customer.ShipContact,Customer.ShipPhone1,Customer.ShipPhone2,Customer.ShipCell,Customer.ShipFax,Customer.ShipEmail,Customer.Name,Customer.Address1,Customer.Address2,Customer.City,Customer.State,Customer.Zip,Customer.Contact,Customer.Phone1,Customer.Phone2,Customer.Cell,Customer.Fax,Customer.Email,Customer.TermsID,Customer.ShipMethod,Customer.SalesRepID,Customer.FreightBilling,ISNULL(Customer.EDIAllowDuplicatePO,0) AS EDIAllowDuplicatePO,"
            ' Qty and Price prefer the PocQty860/PocPrice860 change values when they are non-empty
            ' and fall back to the original detail values; for example, Qty '4' with PocQty860 '6'
            ' yields 6.
            sqlSelectHdrString &= " EDI_DET.POLineNumber,CASE WHEN EDI_DET.PocQty860<>'' THEN EDI_DET.PocQty860 ELSE EDI_DET.Qty END AS Qty,CASE WHEN EDI_DET.PocPrice860<>'' THEN EDI_DET.PocPrice860 ELSE EDI_DET.Price END AS Price,EDI_DET.ConsumerPartNumber,EDI_DET.VendorPartNumber,EDI_DET.MfgPartNumber,EDI_DET.UPCNumber,EDI_DET.ID AS DETID,"
            sqlSelectHdrString &= " ISNULL(Item.ID,0) AS ItemID,ISNULL(Item.Name,'') AS ItemName,ISNULL(Item.Description,'') AS ItemDesc,ISNULL(ItemSize1.Name,'') AS BodyFabric,ISNULL(ItemSize2.Name,'') AS PillowFabric,ISNULL(ItemColor.Name,'') AS Misc,ISNULL(ItemDetail.Size1ID,0) AS BodyFabricID,ISNULL(ItemDetail.Size2ID,0) AS PillowFabricID,ISNULL(ItemDetail.ColorID,0) AS MiscID,ISNULL(ItemDetail.Weight,0) AS Weight,ISNULL(ItemDetail.Cubes,0) AS Cubes,ISNULL(ItemDetail.LandedCost,0) AS LandedCost,ISNULL(Item.Seats,0) AS Seats,ISNULL(ItemDetail.RetailPrice,0) AS RetailPrice,"
            ' The SO-entity address tag is built as Name + ' - ' + AddressCode, so when both parts
            ' are missing the column holds exactly ' - ', which is the value the loop tests for.
            sqlSelectHdrString &= " ISNULL(EDI_ADD_CustomerTag.Name,'') AS CustomerTagADD,ISNULL(EDI_HFX_CustomerTag.FlexValue,'') AS CustomerTagHFX,ISNULL(EDI_HTX_CustomerTag.TextValue,'') AS CustomerTagHTX,ISNULL(EDI_DAD_CustomerTag.Name,'')+' - '+ISNULL(EDI_DAD_CustomerTag.AddressCode,'') AS CustomerTagDAD,"
            ' CustomerRetailPrice is the customer-specific base price for the matched item detail,
            ' and it wins over the item's RetailPrice when it is above 0.
            sqlSelectHdrString &= " ISNULL(EDIPartners.DocsRequired,'') AS DocsRequired,ISNULL(Customer.RetainItemPrice,0) AS RetainItemPrice,ISNULL(CPH.CustomerID,0) AS CPHID,ISNULL(CPH.RetailPrice,0) AS CPHRetailPrice,ISNULL(ItemBasePrice.RetailPrice,0) AS CustomerRetailPrice"
            ' UPCCount tells the loop whether an unmatched line failed because its UPC sits on
            ' several products. CustomerDiscountPercent is applied as a fraction, so 0.05 means
            ' 5%.
            sqlSelectHdrString &= "  ,ISNULL(UPCCount.UPCCount,0) AS UPCCount,ISNULL(Customer.DiscountPercent,0) AS CustomerDiscountPercent "
            sqlSelectHdrString &= ",ISNULL(EDIPartners.SalesServiceEmailAddress,'') AS SalesServiceEmailAddress"
            sqlSelectHdrString &= " FROM "
            sqlSelectHdrString &= " EDI_HDR LEFT JOIN EDI_ADD On EDI_HDR.ID=EDI_ADD.HDRID And EDI_ADD.Entity='SHIPTO'"
            ' The customer is found through the partner group plus the SHIPTO address code; when
            ' there is no match, CustomerID is 0 and the loop reports the customer as not found.
            sqlSelectHdrString &= " LEFT JOIN Customer ON EDI_HDR.PartnerGroup=Customer.EDIPartnerGroup AND EDI_Add.AddressCode=Customer.EDIAddressCode"
            ' The RQ-entity address name is the first choice for the line's customer tag.
            sqlSelectHdrString &= " LEFT JOIN EDI_ADD EDI_ADD_CustomerTag On EDI_HDR.ID=EDI_ADD_CustomerTag.HDRID And EDI_ADD_CustomerTag.Entity='RQ'"
            sqlSelectHdrString &= " LEFT JOIN EDI_HFX EDI_HFX_CustomerTag ON EDI_HDR.ID=EDI_HFX_CustomerTag.HDRID AND EDI_HFX_CustomerTag.Label='TAG_ID'"
            ' Header text lines are matched by content containing 'Tag Cust', not by a fixed
            ' label.
            sqlSelectHdrString &= " LEFT JOIN EDI_HTX EDI_HTX_CustomerTag On EDI_HDR.ID=EDI_HTX_CustomerTag.HDRID And EDI_HTX_CustomerTag.TextValue Like '%Tag Cust%'"
            sqlSelectHdrString &= " LEFT JOIN EDI_DET ON EDI_HDR.ID=EDI_DET.HDRID"
            'Need to join to this to find bad/duplicate UPC's
            sqlSelectHdrString &= " LEFT JOIN (SELECT UPC,COUNT(UPC) AS UPCCount FROM ItemDetail WHERE ISNULL(UPC,'')<>'' GROUP BY UPC) UPCCount ON EDI_DET.UPCNumber=UPCCount.UPC "
            ' ItemDetail joins only when the EDI UPC is non-empty and appears on at most one
            ' ItemDetail row. A UPC found on two details therefore leaves ItemID 0 with UPCCount
            ' 2, which sends the line to the error-item branch.
            sqlSelectHdrString &= " LEFT JOIN ItemDetail On UPCCount.UPC=ItemDetail.UPC And ISNULL(EDI_DET.UPCNumber,'')<>'' AND ISNULL(UPCCount.UPCCount,0)<=1"
            sqlSelectHdrString &= " LEFT JOIN Item On ItemDetail.ItemID=Item.ID LEFT JOIN ItemSize1 On ItemDetail.Size1ID=ItemSize1.ID LEFT JOIN ItemSize2 On ItemDetail.Size2ID=ItemSize2.ID LEFT JOIN ItemColor On ItemDetail.ColorID=ItemColor.ID  "
            sqlSelectHdrString &= " LEFT JOIN EDI_DAD EDI_DAD_CustomerTag On EDI_DET.ID=EDI_DAD_CustomerTag.DETID And EDI_DAD_CustomerTag.Entity='SO'"
            sqlSelectHdrString &= " LEFT JOIN EDIPartners ON EDI_HDR.PartnerGroup=EDIPartners.PartnerCode"
            ' Price history joins only when customer, item and all three variant IDs match.
            sqlSelectHdrString &= " LEFT JOIN CustomerPriceHistory CPH ON Customer.ID=CPH.CustomerID AND ItemDetail.ItemID=CPH.ItemID AND ItemDetail.Size1ID=CPH.Size1ID AND ItemDetail.Size2ID=CPH.Size2ID AND ItemDetail.ColorID=CPH.ColorID"
            ' The customer's base price is keyed on ItemDetail.AutoID, not on the item ID.
            sqlSelectHdrString &= " LEFT JOIN ItemBasePrice ON ItemDetail.AutoID=ItemBasePrice.ItemDetailAutoID AND ItemBasePrice.CustomerID=Customer.ID"
            ' Picks only 860 documents that are not yet linked to an order, not completed, and
            ' whose ManualControl is not 'B'.
            sqlSelectHdrString &= " WHERE ISNULL(EDI_HDR.DocumentType,'')='860' AND ISNULL(EDI_HDR.OrderID,0)=0 AND ISNULL(EDI_HDR.Completed,0)=0 AND ISNULL(EDI_HDR.ManualControl,'')<>'B' "
            ' Sorting by header ID is required, because the loop detects a new header only by
            ' comparing with the previous row; interleaved headers would close and reopen orders
            ' repeatedly.
            sqlSelectHdrString &= " ORDER BY EDI_HDR.ID,EDI_DET.POLineNumber"
            HdrCmd.CommandText = sqlSelectHdrString

            'Selects the Order ID From Orders And Matches it up to the EDI_HDR Number 
            'For Item Insertion into Orders.
            sqlSelectOrderString = "SELECT ID FROM Orders WHERE OrderSource='EDI' AND OrderNumber=" & "@OrderNumber" & " AND CustomerID=" & "@CustomerID"
            ' Matches only orders with OrderSource 'EDI' whose OrderNumber equals the PO number,
            ' for that customer.
            OrderNumberCmd.CommandText = sqlSelectOrderString
            ' These starting values are placeholders that are replaced for each header before the
            ' command executes.
            OrderNumberCmd.Parameters.Add(New SqlParameter("@OrderNumber", SqlDbType.VarChar)).Value = ""
            OrderNumberCmd.Parameters.Add(New SqlParameter("@CustomerID", SqlDbType.BigInt)).Value = 0

            'Selects the Unique Row Number That Needs to be inserted
            'Keeps from adding the same row
            sqlSelectOrderItemString = "SELECT ISNULL(COUNT(OrderID),0) AS OrderRowCount FROM OrderItems WHERE OrderID=" & "@OrderID" & " AND Row=" & "@OrderRow"
            ' A nonzero count means the PO line is already on the order, so it is not inserted
            ' again.
            OrderItemCheckCmd.CommandText = sqlSelectOrderItemString
            OrderItemCheckCmd.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            OrderItemCheckCmd.Parameters.Add(New SqlParameter("@OrderRow", SqlDbType.BigInt)).Value = ""

            'Inserts the line Item into the Orders
            sqlSelectOrderItemString = "INSERT INTO OrderItems (OrderID, Row, ItemID, ItemName, ItemDescription, Size1, Size2, Color, Size1ID, Size2ID, ColorID, Quantity, Shipped, PriceEach, PriceExt, WeightEach, WeightExt, CubesEach, CubesExt, CostEach, CostExt, SeatsEach, SeatsExt,EDICustomerTag)"
            sqlSelectOrderItemString &= "VALUES (@OrderID, @Row, @ItemID, @ItemName, @ItemDescription, @Size1, @Size2, @Color, @Size1ID, @Size2ID, @ColorID, @Quantity, @Shipped, @PriceEach, @PriceExt, @WeightEach, @WeightExt, @CubesEach, @CubesExt, @CostEach, @CostExt, @SeatsEach, @SeatsExt,@EDICustomerTag);SELECT scope_identity();"
            ' The command runs through ExecuteNonQuery, so the trailing scope_identity result is
            ' not read.
            OrderItemCmd.CommandText = sqlSelectOrderItemString
            OrderItemCmd.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@Row", SqlDbType.BigInt)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@ItemID", SqlDbType.BigInt)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@ItemName", SqlDbType.VarChar)).Value = ""
            OrderItemCmd.Parameters.Add(New SqlParameter("@ItemDescription", SqlDbType.VarChar)).Value = ""
            OrderItemCmd.Parameters.Add(New SqlParameter("@Size1", SqlDbType.VarChar)).Value = ""
            OrderItemCmd.Parameters.Add(New SqlParameter("@Size2", SqlDbType.VarChar)).Value = ""
            OrderItemCmd.Parameters.Add(New SqlParameter("@Color", SqlDbType.VarChar)).Value = ""
            OrderItemCmd.Parameters.Add(New SqlParameter("@Size1ID", SqlDbType.BigInt)).Value = ""
            OrderItemCmd.Parameters.Add(New SqlParameter("@Size2ID", SqlDbType.BigInt)).Value = ""
            OrderItemCmd.Parameters.Add(New SqlParameter("@ColorID", SqlDbType.BigInt)).Value = ""
            OrderItemCmd.Parameters.Add(New SqlParameter("@Quantity", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@Shipped", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@PriceEach", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@PriceExt", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@WeightEach", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@WeightExt", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@CubesEach", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@CubesExt", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@CostEach", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@CostExt", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@SeatsEach", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@SeatsExt", SqlDbType.Float)).Value = 0
            OrderItemCmd.Parameters.Add(New SqlParameter("@EDICustomerTag", SqlDbType.VarChar)).Value = ""

            'Updates the Order Total Pricing after all the Child items and UPC's have been inserted
            sqlUpdateOrder = "UPDATE Orders SET Subtotal=" & "@Subtotal" & ",Miscellaneous=" & "@Miscellaneous" & ",Total=" & "@Total WHERE ID=@OrderID"
            ' Miscellaneous receives the negative discount. For example, subtotal 1200 with
            ' discount -60 stores a Total of 1140.
            OrderUpdateCmd.CommandText = sqlUpdateOrder
            OrderUpdateCmd.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            OrderUpdateCmd.Parameters.Add(New SqlParameter("@Subtotal", SqlDbType.Float)).Value = 0
            OrderUpdateCmd.Parameters.Add(New SqlParameter("@Miscellaneous", SqlDbType.Float)).Value = 0
            OrderUpdateCmd.Parameters.Add(New SqlParameter("@Total", SqlDbType.Float)).Value = 0

            'Updates the EDI_HDR to map the Order to the EDI_PurchaseOrder.
            sqlUpdateStatus = "UPDATE EDI_HDR SET Completed=" & "@Completed,CompletedDate=GETDATE(),CompletedBy=" & "@CompletedBy,ImportNote=" & "@ImportNote WHERE ID=" & "@HDRID"
            ' This text is replaced for each header before execution, by either the success or the
            ' failure statement.
            UpdateHDRCmd.CommandText = sqlUpdateStatus
            ' @OrderID is added here even though this first text does not use it, so the same
            ' parameter collection serves the success statement assigned later.
            UpdateHDRCmd.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            UpdateHDRCmd.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            UpdateHDRCmd.Parameters.Add(New SqlParameter("@Completed", SqlDbType.Bit)).Value = False
            ' CompletedBy is set once, for every header stamped in this run.
            UpdateHDRCmd.Parameters.Add(New SqlParameter("@CompletedBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            UpdateHDRCmd.Parameters.Add(New SqlParameter("@ImportNote", SqlDbType.VarChar)).Value = ""

            'Updates all the Child Tables of the EDI_PurchaseOrder with the OrderID
            sqlUpdateChildTables = "UPDATE EDI_DET SET OrderID=" & "@OrderID" & ",Row=" & "@Row WHERE ID=" & "@DETID;"
            sqlUpdateChildTables &= "UPDATE EDI_DES SET OrderID=" & "@OrderID" & ",Row=" & "@Row WHERE HDRID=" & "@HDRID" & " AND DETID=" & "@DETID;"
            sqlUpdateChildTables &= "UPDATE EDI_DAD SET OrderID=" & "@OrderID" & ",Row=" & "@Row WHERE HDRID=" & "@HDRID" & " AND DETID=" & "@DETID;"
            sqlUpdateChildTables &= "UPDATE EDI_SDQ SET OrderID=" & "@OrderID" & ",Row=" & "@Row WHERE HDRID=" & "@HDRID" & " AND DETID=" & "@DETID;"
            sqlUpdateChildTables &= "UPDATE EDI_RFI SET OrderID=" & "@OrderID" & ",Row=" & "@Row WHERE HDRID=" & "@HDRID" & " AND DETID=" & "@DETID;"
            sqlUpdateChildTables &= "UPDATE EDI_SLN SET OrderID=" & "@OrderID" & ",Row=" & "@Row WHERE HDRID=" & "@HDRID" & " AND DETID=" & "@DETID;"
            sqlUpdateChildTables &= "UPDATE EDI_DFX SET OrderID=" & "@OrderID" & ",Row=" & "@Row WHERE HDRID=" & "@HDRID" & " AND DETID=" & "@DETID;"
            sqlUpdateChildTables &= "UPDATE EDI_DTX SET OrderID=" & "@OrderID" & ",Row=" & "@Row WHERE HDRID=" & "@HDRID" & " AND DETID=" & "@DETID;"
            ' One batch stamps the EDI_DET row by its own ID and seven detail-level child tables
            ' by header and detail ID, each with the order ID and Row.
            UpdateChildTables.CommandText = sqlUpdateChildTables
            UpdateChildTables.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            UpdateChildTables.Parameters.Add(New SqlParameter("@DETID", SqlDbType.BigInt)).Value = 0
            UpdateChildTables.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            UpdateChildTables.Parameters.Add(New SqlParameter("@Row", SqlDbType.BigInt)).Value = 0

            'Check the Number of Items on the Order before and after insert from EDI.
            sqlSelectItemCheckString = "SELECT ISNULL(COUNT(*),0) FROM OrderItems WHERE OrderID=@OrderID AND ItemID=@ItemID AND Size1ID=@Size1ID AND Size2ID=@Size2ID AND ColorID=@ColorID"
            OrderItemCountCheck.CommandText = sqlSelectItemCheckString
            OrderItemCountCheck.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            OrderItemCountCheck.Parameters.Add(New SqlParameter("@ItemID", SqlDbType.BigInt)).Value = 0
            OrderItemCountCheck.Parameters.Add(New SqlParameter("@Size1ID", SqlDbType.BigInt)).Value = ""
            OrderItemCountCheck.Parameters.Add(New SqlParameter("@Size2ID", SqlDbType.BigInt)).Value = ""
            OrderItemCountCheck.Parameters.Add(New SqlParameter("@ColorID", SqlDbType.BigInt)).Value = ""

            'Insert Statement for the DocEmailQue Table
            sqlInsertEmail = "INSERT INTO DocEmailQue (DocDate,DocType,DocID,EmailAddress,DocFrom,DocSent,DocSentDate,DocSubject,DocBody,DocData,DocName) VALUES (GETDATE(),@DocType,@DocID,@EmailAddress,@DocFrom,1,GETDATE(),@DocSubject,@DocBody,@DocData,@DocName);"
            ' Each queued row carries DocType EDI860, the header ID as DocID, and the rendered
            ' report bytes in DocData.
            OrderEmailCmd.CommandText = sqlInsertEmail
            OrderEmailCmd.Parameters.Add(New SqlParameter("@DocType", SqlDbType.VarChar)).Value = "EDI860"
            OrderEmailCmd.Parameters.Add(New SqlParameter("@DocID", SqlDbType.BigInt)).Value = 0
            OrderEmailCmd.Parameters.Add(New SqlParameter("@EmailAddress", SqlDbType.VarChar)).Value = ""
            OrderEmailCmd.Parameters.Add(New SqlParameter("@DocFrom", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            OrderEmailCmd.Parameters.Add(New SqlParameter("@DocSubject", SqlDbType.VarChar)).Value = ""
            OrderEmailCmd.Parameters.Add(New SqlParameter("@DocBody", SqlDbType.VarChar)).Value = ""
            ' Typed VarBinary because it receives the report bytes; it starts as DBNull until a
            ' report is produced.
            OrderEmailCmd.Parameters.Add(New SqlParameter("@DocData", SqlDbType.VarBinary)).Value = DBNull.Value
            OrderEmailCmd.Parameters.Add(New SqlParameter("@DocName", SqlDbType.VarChar)).Value = ""


            ' The reader stays open on DBConn for the whole loop and is closed before the final
            ' closing step.
            dr = HdrCmd.ExecuteReader
            Do While dr.Read()

                'Determines if it's a new PO Number and if it needs to write a header entry.
                If curHDRID <> dr.Item("HDRID") Then
                    ' Reset for each header and filled in only when a lookup fails; it reaches
                    ' ImportNote only through the failure branch.
                    errormessage = ""
                    'Need to close the previous Headers Item Insertion and Update that Orders Pricing Information
                    If orderid <> 0 Then
                        ' Writes the totals that were accumulated for the previous header's order,
                        ' before any state is replaced for the new header.
                        OrderUpdateCmd.Parameters("@OrderID").Value = orderid
                        OrderUpdateCmd.Parameters("@Subtotal").Value = totalamount
                        OrderUpdateCmd.Parameters("@Miscellaneous").Value = discountamt
                        OrderUpdateCmd.Parameters("@Total").Value = totalamount + discountamt
                        OrderUpdateCmd.ExecuteNonQuery()
                        If Not SalesServiceEmail = "" Then
                            ' curHDRID still holds the previous header's ID at this point, because
                            ' it is updated only at the bottom of each row. The report is
                            ' therefore rendered for the header being closed.
                            Dim ediTup As Object = Reporting.EDI860ReportPrint(MDI.TimeSystemReportingSetup, curHDRID, 4, False)

                            OrderEmailCmd.Parameters("@DocID").Value = curHDRID
                            OrderEmailCmd.Parameters("@EmailAddress").Value = SalesServiceEmail
                            OrderEmailCmd.Parameters("@DocSubject").Value = "EDI PO Change"
                            OrderEmailCmd.Parameters("@DocBody").Value = "EDI PO Change"
                            ' The result is used late-bound through Object, and its item2 supplies
                            ' the attachment bytes.
                            OrderEmailCmd.Parameters("@DocData").Value = ediTup.item2
                            ' For example, header 125 is stored as EDI860_125.pdf.
                            OrderEmailCmd.Parameters("@DocName").Value = "EDI860_" & curHDRID.ToString & ".pdf"
                            OrderEmailCmd.ExecuteNonQuery()
                        End If
                    End If

                    ' Both a resolved customer and a non-empty PO number are needed to look up the
                    ' order; VB's And evaluates both sides.
                    If dr.Item("CustomerID") <> 0 And dr.Item("PONumber") <> "" Then
                        OrderNumberCmd.Parameters("@CustomerID").Value = dr.Item("CustomerID")
                        OrderNumberCmd.Parameters("@OrderNumber").Value = dr.Item("PONumber")
                        ' A result above 0 counts as a found order. Only then are the totals
                        ' cleared for the new order.
                        orderid = GetValue(OrderNumberCmd.ExecuteScalar)
                        If orderid > 0 Then
                            LogEDI(txtFileName.Text, "Order Found (860): " & orderid & " PO Number: " & dr.Item("PONumber"), "")
                            totalamount = 0
                            discountamt = 0
                        Else
                            LogEDI(txtFileName.Text, "Order Not Found (860): " & orderid & " PO Number: " & dr.Item("PONumber"), "ERROR")
                            errormessage = "Order Not Found"
                        End If
                    Else
                        ' Set explicitly to 0 so that no lines are inserted and no closing update
                        ' runs for this header.
                        orderid = 0
                        txtResponse.Text &= "Customer Not Found: " & dr.Item("PartnerGroup") & " - " & dr.Item("AddressCode") & " - PO #:" & dr.Item("PONumber") & vbCrLf
                        LogEDI(txtFileName.Text, "Customer Not Found: " & dr.Item("PartnerGroup") & " - " & dr.Item("AddressCode") & " - PO #:" & dr.Item("PONumber"), "ERROR")
                        errormessage = "Customer Record Not Found"
                    End If


                    If orderid <> 0 Then
                        'Update Open Edi_HDR
                        sqlUpdateStatus = "UPDATE EDI_HDR SET OrderID=" & "@OrderID,Completed=" & "@Completed,CompletedDate=GETDATE(),CompletedBy=" & "@CompletedBy,ImportNote=" & "@ImportNote WHERE ID=" & "@HDRID;"
                        ' On success one batch links the header and its header-level tables (ADD,
                        ' CON, HFX, HTX, SUM) to the order and marks the header completed with a
                        ' blank note. A completed header drops out of the main query's filter on
                        ' later runs.
                        sqlUpdateStatus &= "UPDATE EDI_ADD SET OrderID=" & "@OrderID WHERE HDRID=" & "@HDRID;"
                        sqlUpdateStatus &= "UPDATE EDI_CON SET OrderID=" & "@OrderID WHERE HDRID=" & "@HDRID;"
                        sqlUpdateStatus &= "UPDATE EDI_HFX SET OrderID=" & "@OrderID WHERE HDRID=" & "@HDRID;"
                        sqlUpdateStatus &= "UPDATE EDI_HTX SET OrderID=" & "@OrderID WHERE HDRID=" & "@HDRID;"
                        sqlUpdateStatus &= "UPDATE EDI_SUM SET OrderID=" & "@OrderID WHERE HDRID=" & "@HDRID;"
                        UpdateHDRCmd.CommandText = sqlUpdateStatus
                        UpdateHDRCmd.Parameters("@OrderID").Value = orderid
                        UpdateHDRCmd.Parameters("@HDRID").Value = dr.Item("HDRID")
                        UpdateHDRCmd.Parameters("@Completed").Value = True
                        UpdateHDRCmd.Parameters("@ImportNote").Value = ""
                    Else
                        'Update Open EDI_HDR With Errors.
                        sqlUpdateStatus = "UPDATE EDI_HDR SET Completed=" & "@Completed,CompletedDate=GETDATE(),CompletedBy=" & "@CompletedBy,ImportNote=" & "@ImportNote WHERE ID=" & "@HDRID"
                        ' On failure the header stays uncompleted with the reason in ImportNote,
                        ' so it is selected again on the next run. @OrderID is set but not
                        ' referenced by this text.
                        UpdateHDRCmd.CommandText = sqlUpdateStatus
                        UpdateHDRCmd.Parameters("@OrderID").Value = 0
                        UpdateHDRCmd.Parameters("@HDRID").Value = dr.Item("HDRID")
                        UpdateHDRCmd.Parameters("@Completed").Value = False
                        UpdateHDRCmd.Parameters("@ImportNote").Value = errormessage
                    End If
                    ' Runs once per header, with whichever text the branch above chose.
                    UpdateHDRCmd.ExecuteNonQuery()

                End If

                'Checks for the current unique Row for the order that currently has the same PO number.
                orderrow = dr.Item("POLineNumber")

                'Logic to see if the Line Item has already been created or not.
                If orderid <> 0 Then
                    ' The check is per order and PO line number, so a line that is already present
                    ' is skipped even if its item or quantity differ.
                    OrderItemCheckCmd.Parameters("@OrderID").Value = orderid
                    OrderItemCheckCmd.Parameters("@OrderRow").Value = orderrow
                    cnt = GetValue(OrderItemCheckCmd.ExecuteScalar)
                End If

                ' Inserts only when an order was found and the Row is not on it yet; every other
                ' case falls to the Else branch at the end.
                If orderid <> 0 And cnt = 0 Then
                    OrderItemCmd.Parameters("@OrderID").Value = orderid
                    OrderItemCmd.Parameters("@Row").Value = orderrow
                    If dr.Item("ItemID") <> 0 Then
                        ' Price choice for matched items: a customer base price of 0 falls back to
                        ' retail. For example, CustomerRetailPrice 0 and RetailPrice 499 give 499.
                        If GetValue(dr.Item("CustomerRetailPrice")) > 0 Then
                            defaultprice = GetValue(dr.Item("CustomerRetailPrice"))
                        Else
                            defaultprice = GetValue(dr.Item("RetailPrice"))
                        End If
                    Else
                        defaultprice = 0.0
                    End If
                    If dr.Item("ItemID") <> 0 Then
                        OrderItemCmd.Parameters("@ItemID").Value = dr.Item("ItemID")
                        OrderItemCmd.Parameters("@ItemName").Value = dr.Item("ItemName")
                        'Checks if the Price is different then the set price in Fusion.
                        If Not defaultprice = GetValue(dr.Item("Price")) And GetValue(dr.Item("Price")) > 0 Then
                            ' The catalog price is still used on the line; only the description
                            ' flags that the EDI price was positive and differed. For example,
                            ' catalog 499 against EDI 450 gives 'Price Difference'.
                            OrderItemCmd.Parameters("@ItemDescription").Value = "Price Difference"
                        Else
                            OrderItemCmd.Parameters("@ItemDescription").Value = dr.Item("ItemDesc")
                        End If
                        OrderItemCmd.Parameters("@Size1").Value = dr.Item("BodyFabric")
                        OrderItemCmd.Parameters("@Size2").Value = dr.Item("PillowFabric")
                        OrderItemCmd.Parameters("@Color").Value = dr.Item("Misc")
                        OrderItemCmd.Parameters("@Size1ID").Value = dr.Item("BodyFabricID")
                        OrderItemCmd.Parameters("@Size2ID").Value = dr.Item("PillowFabricID")
                        OrderItemCmd.Parameters("@ColorID").Value = dr.Item("MiscID")
                        OrderItemCmd.Parameters("@Quantity").Value = GetValue(dr.Item("Qty"))
                        OrderItemCmd.Parameters("@Shipped").Value = 0
                        OrderItemCmd.Parameters("@PriceEach").Value = defaultprice
                        ' Each extended value is Qty times the per-unit value; for example, Qty 2
                        ' at weight 85 gives a WeightExt of 170.
                        OrderItemCmd.Parameters("@PriceExt").Value = GetValue(dr.Item("Qty")) * defaultprice
                        OrderItemCmd.Parameters("@WeightEach").Value = GetValue(dr.Item("Weight"))
                        OrderItemCmd.Parameters("@WeightExt").Value = GetValue(dr.Item("Qty")) * GetValue(dr.Item("Weight"))
                        OrderItemCmd.Parameters("@CubesEach").Value = GetValue(dr.Item("Cubes"))
                        OrderItemCmd.Parameters("@CubesExt").Value = GetValue(dr.Item("Qty")) * GetValue(dr.Item("Cubes"))
                        OrderItemCmd.Parameters("@CostEach").Value = GetValue(dr.Item("LandedCost"))
                        OrderItemCmd.Parameters("@CostExt").Value = GetValue(dr.Item("Qty")) * GetValue(dr.Item("LandedCost"))
                        OrderItemCmd.Parameters("@SeatsEach").Value = GetValue(dr.Item("Seats"))
                        OrderItemCmd.Parameters("@SeatsExt").Value = GetValue(dr.Item("Qty")) * GetValue(dr.Item("Seats"))
                        ' Tag precedence is RQ address name, then the TAG_ID flex value, then the
                        ' 'Tag Cust' text line, then the SO detail address; the first non-empty
                        ' one wins.
                        If dr.Item("CustomerTagADD") <> "" Then
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = dr.Item("CustomerTagADD")
                        ElseIf dr.Item("CustomerTagHFX") <> "" Then
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = dr.Item("CustomerTagHFX")
                        ElseIf dr.Item("CustomerTagHTX") <> "" Then
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = dr.Item("CustomerTagHTX")
                        ElseIf dr.Item("CustomerTagDAD") <> " - " Then
                            ' ' - ' is what the query produces when the SO address name and code
                            ' are both missing, so it counts as no tag.
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = dr.Item("CustomerTagDAD")
                        Else
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = ""
                        End If

                        ' Known items add Qty × the price used on the line to the subtotal. The
                        ' discount is recomputed from the whole running total each time, so it
                        ' always matches the final subtotal.
                        ' For example, a subtotal of 1000 with a stored percent of 0.1 gives -100,
                        ' and a Total of 900.
                        totalamount = totalamount + (GetValue(dr.Item("Qty")) * defaultprice)
                        discountamt = totalamount * GetValue(dr.Item("CustomerDiscountPercent")) * -1

                        txtResponse.Text &= "Row Number: " & orderrow & " UPC: " & dr.Item("UPCNumber") & " INSERTED" & vbCrLf
                        LogEDI(txtFileName.Text, "Row Number: " & orderrow & " UPC: " & dr.Item("UPCNumber") & " INSERTED", "")
                    Else
                        ' Lines with no matched item, or with an ambiguous UPC, are inserted
                        ' against the fixed error item and variant IDs, with zero weight, cubes,
                        ' cost and seats. PriceEach here is defaultprice, which is 0 in this
                        ' branch.
                        OrderItemCmd.Parameters("@ItemID").Value = 5288 'Static Number for EDI Error Item
                        ' UPCCount above 1 separates a UPC shared by several products from a UPC
                        ' with no product at all.
                        If GetValue(dr.Item("UPCCount")) > 1 Then
                            OrderItemCmd.Parameters("@ItemName").Value = "UPC on mulitple products"
                            OrderItemCmd.Parameters("@ItemDescription").Value = "UPC on mulitple products"
                        Else
                            OrderItemCmd.Parameters("@ItemName").Value = "EDI Not Found"
                            OrderItemCmd.Parameters("@ItemDescription").Value = "EDI Not Found"
                        End If
                        OrderItemCmd.Parameters("@Size1").Value = "EDI"
                        OrderItemCmd.Parameters("@Size2").Value = "EDI"
                        OrderItemCmd.Parameters("@Color").Value = "NA"
                        OrderItemCmd.Parameters("@Size1ID").Value = 3055 'Static Number for EDI Error Item
                        OrderItemCmd.Parameters("@Size2ID").Value = 2044 'Static Number for EDI Error Item
                        OrderItemCmd.Parameters("@ColorID").Value = 5 'Static Number for EDI Error Item
                        OrderItemCmd.Parameters("@Quantity").Value = GetValue(dr.Item("Qty"))
                        OrderItemCmd.Parameters("@Shipped").Value = 0
                        OrderItemCmd.Parameters("@PriceEach").Value = defaultprice
                        OrderItemCmd.Parameters("@PriceExt").Value = GetValue(dr.Item("Qty")) * defaultprice
                        OrderItemCmd.Parameters("@WeightEach").Value = 0
                        OrderItemCmd.Parameters("@WeightExt").Value = 0
                        OrderItemCmd.Parameters("@CubesEach").Value = 0
                        OrderItemCmd.Parameters("@CubesExt").Value = 0
                        OrderItemCmd.Parameters("@CostEach").Value = 0
                        OrderItemCmd.Parameters("@CostExt").Value = 0
                        OrderItemCmd.Parameters("@SeatsEach").Value = 0
                        OrderItemCmd.Parameters("@SeatsExt").Value = 0
                        If dr.Item("CustomerTagADD") <> "" Then
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = dr.Item("CustomerTagADD")
                        ElseIf dr.Item("CustomerTagHFX") <> "" Then
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = dr.Item("CustomerTagHFX")
                        ElseIf dr.Item("CustomerTagHTX") <> "" Then
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = dr.Item("CustomerTagHTX")
                        ElseIf dr.Item("CustomerTagDAD") <> " - " Then
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = dr.Item("CustomerTagDAD")
                        Else
                            OrderItemCmd.Parameters("@EDICustomerTag").Value = ""
                        End If

                        ' For these lines the subtotal uses the EDI price. For example, Qty 3 at
                        ' Price 150 adds 450, and the discount is recomputed from the new total.
                        totalamount = totalamount + (GetValue(dr.Item("Qty")) * GetValue(dr.Item("Price")))
                        discountamt = totalamount * GetValue(dr.Item("CustomerDiscountPercent")) * -1

                        ' The screen and log messages follow the same split as the item name
                        ' chosen above.
                        If GetValue(dr.Item("UPCCount")) > 1 Then
                            txtResponse.Text &= "Row Number: " & orderrow & " UPC: " & dr.Item("UPCNumber") & " UPC on multiple products" & vbCrLf
                            LogEDI(txtFileName.Text, "Row Number: " & orderrow & " UPC: " & dr.Item("UPCNumber") & " UPC on multiple products", "WARNING")
                        Else
                            txtResponse.Text &= "Row Number: " & orderrow & " UPC: " & dr.Item("UPCNumber") & " NOT FOUND" & vbCrLf
                            LogEDI(txtFileName.Text, "Row Number: " & orderrow & " UPC: " & dr.Item("UPCNumber") & " NOT FOUND", "WARNING")
                        End If

                    End If

                    ' Executes the insert with whichever branch's values were assigned.
                    OrderItemCmd.ExecuteNonQuery()

                    ' This warning has no EDI-price-above-0 condition, so it fires for any
                    ' difference. That includes unmatched lines, where defaultprice is 0 against a
                    ' nonzero EDI price.
                    If Not defaultprice = GetValue(dr.Item("Price")) Then
                        txtResponse.Text &= "Row Number: " & orderrow & " Price Difference: EDI Price - " & GetValue(dr.Item("Price")) & " Fusion Price - " & defaultprice & vbCrLf
                        LogEDI(txtFileName.Text, "Row Number: " & orderrow & " Price Difference: EDI Price - " & GetValue(dr.Item("Price")) & " Fusion Price - " & defaultprice, "WARNING")
                    End If

                    'Updates the EDI Items Line Table with the OrderID and Row #
                    UpdateChildTables.Parameters("@OrderID").Value = orderid
                    ' Runs after the insert, so the EDI detail and its child rows point at the
                    ' order Row that now exists.
                    UpdateChildTables.Parameters("@Row").Value = orderrow
                    UpdateChildTables.Parameters("@HDRID").Value = dr.Item("HDRID")
                    UpdateChildTables.Parameters("@DETID").Value = dr.Item("DETID")
                    UpdateChildTables.ExecuteNonQuery()

                Else
                    ' Runs both for lines already on the order and for every line of a header with
                    ' no order. It adds Qty times the customer price when above 0, else retail;
                    ' for example, Qty 2 at RetailPrice 300 adds 600. IIf evaluates both price
                    ' arguments.
                    totalamount = totalamount + (GetValue(dr.Item("Qty")) * IIf(GetValue(dr.Item("CustomerRetailPrice")) > 0, GetValue(dr.Item("CustomerRetailPrice")), GetValue(dr.Item("RetailPrice"))))
                    discountamt = totalamount * GetValue(dr.Item("CustomerDiscountPercent")) * -1

                    ' When no order was found, orderid is 0, so the child rows are stamped with
                    ' OrderID 0.
                    UpdateChildTables.Parameters("@OrderID").Value = orderid
                    UpdateChildTables.Parameters("@Row").Value = orderrow
                    UpdateChildTables.Parameters("@HDRID").Value = dr.Item("HDRID")
                    UpdateChildTables.Parameters("@DETID").Value = dr.Item("DETID")
                    UpdateChildTables.ExecuteNonQuery()
                End If
                ' Updated last, so the next row's header comparison, and any closing report, refer
                ' to this header.
                curHDRID = dr.Item("HDRID")
                ' Taken from the current row, so it is the partner address of the header just
                ' processed.
                SalesServiceEmail = dr.Item("SalesServiceEmailAddress")
            Loop
            ' Closing the reader releases DBConn; the final update below runs on DBConn2.
            dr.Close()

            ' The loop closes an order only when the header changes, so the last header's order is
            ' closed here.
            If orderid <> 0 Then
                OrderUpdateCmd.Parameters("@OrderID").Value = orderid
                OrderUpdateCmd.Parameters("@Subtotal").Value = totalamount
                OrderUpdateCmd.Parameters("@Miscellaneous").Value = discountamt
                OrderUpdateCmd.Parameters("@Total").Value = totalamount + discountamt
                OrderUpdateCmd.ExecuteNonQuery()
                If Not SalesServiceEmail = "" Then
                    Dim ediTup As Object = Reporting.EDI860ReportPrint(MDI.TimeSystemReportingSetup, curHDRID, 4, False)

                    OrderEmailCmd.Parameters("@DocID").Value = curHDRID
                    OrderEmailCmd.Parameters("@EmailAddress").Value = SalesServiceEmail
                    OrderEmailCmd.Parameters("@DocSubject").Value = "EDI PO Change"
                    OrderEmailCmd.Parameters("@DocBody").Value = "EDI PO Change"
                    OrderEmailCmd.Parameters("@DocData").Value = ediTup.item2
                    OrderEmailCmd.Parameters("@DocName").Value = "EDI860_" & curHDRID.ToString & ".pdf"
                    OrderEmailCmd.ExecuteNonQuery()
                End If
            End If


        Catch ex As Exception
            ' Each command commits on its own with no transaction, so orders, items and header
            ' stamps written before the failure remain, and the remaining rows are not processed.
            MessageBox.Show(ex.ToString)
        Finally
            ' Both connections are closed whether the loop finished or failed.
            CloseDBConnection()
            CloseDBConnection2()
        End Try

    End Sub

End Class
