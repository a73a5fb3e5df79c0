' Builds ZPL label text from stored templates and sends it to a named label printer. Each
' "#Table.Column#" token in a template is filled with order, load, location, item or EDI data, all
' read through the shared second database connection. PrintShipLabel fills one template once and
' repeats it for the quantity. PrintSerialLabel gives each carton its own serial, saves each
' carton label as a CustomerSNLabel row, and prints all cartons in one send. Serials come from a
' customer group's number range, from pre-assigned EDI_RFI codes, or from the new label row's
' identity, where GetUCC128CheckDigit supplies the SSCC check digit.
Imports System.Data.SqlClient
''' <summary>
''' The module keeps no fields; the state it shares lives in MDI settings, the MDI.DBConn2
''' connection and the database.
''' </summary>
Module LabelPrinting

    ''' <summary>
    ''' Prints Qty identical shipping labels for one order row. The template is the customer's
    ''' ShipLabelFormat, or the one with ID MDI.DefaultShippingLabelID when the customer names none.
    ''' LoadID 0 means any load; otherwise the row must belong to that load. If no row matches or
    ''' the template is empty, nothing prints and no message is shown.
    ''' </summary>
    Sub PrintShipLabel(ByVal LoadID As Long, ByVal LoadItemID As Long, ByVal OrderID As Long, ByVal OrderRow As Long, ByVal Qty As Long, ByVal LabelPrinter As String)
        Dim sql As String = ""

        Dim objCommand As New SqlCommand
        Dim objReader As SqlDataReader
        Dim ZPLData As String = ""
        Try

            ' The command is bound to the shared connection before it is opened; OpenDBConnection2
            ' here and CloseDBConnection2 in Finally bracket every query in this method.
            objCommand.Connection = MDI.DBConn2
            OpenDBConnection2()

            ' LEFT JOINs keep the order row even when the item has no customer SKU, no load or no
            ' location, and ISNULL turns those gaps into empty strings for the token replacement.
            ' Location comes from the load when there is one, else from the order. Columns not
            ' wrapped in ISNULL, such as OrderNumber or ItemName, must be non-null, since
            ' converting DBNull to String raises an error that lands in the Catch.
            sql = "SELECT Orders.ID AS OrderID,Orders.OrderDate,Orders.OrderNumber,Customer.Name AS CustomerName,Customer.Address1,Customer.Address2,Customer.City,Customer.State,Customer.Zip,ISNULL(Orders.ShipTo,'') AS ShipTo,ISNULL(Orders.ShipToAddress1,'') AS ShipToAddress1,ISNULL(Orders.ShipToAddress2,'') AS ShipToAddress2,ISNULL(Orders.ShiptoCity,'') AS ShipToCity,ISNULL(Orders.ShipToState,'') AS ShipToState,ISNULL(Orders.ShipToZip,'') AS ShipToZip,
                    OrderItems.Row AS OrderRow, OrderItems.ItemID, OrderItems.ItemName , OrderItems.Size1, OrderItems.Size2, OrderItems.Color, OrderItems.Quantity,ItemCategory.Name AS CategoryName,OrderItems.Shipped,ISNULL(ItemBasePrice.SKU,'') AS CustomerItemSKU,LoadItems.LoadID,Location.ID AS LocationID,ISNULL(Location.Address1,'') AS LocationAddress1,ISNULL(Location.City,'') AS LocationCity,ISNULL(Location.State,'') AS LocationState,ISNULL(Location.Zip,'') AS LocationZip,ISNULL(ShipLabelFormat.LabelData,'') AS LabelData
                    From
                    Orders LEFT JOIN OrderItems ON Orders.ID = OrderItems.OrderID
                    LEFT JOIN Customer ON Orders.CustomerID=Customer.ID
                    LEFT JOIN Item ON OrderItems.ItemID=Item.ID
                    LEFT JOIN ItemCategory ON Item.CategoryID=ItemCategory.ID
                    LEFT JOIN ItemBasePrice ON OrderItems.ItemID=ItemBasePrice.StyleID AND OrderItems.Size1ID=ItemBasePrice.BodyFabricID AND OrderItems.Size2ID=ItemBasePrice.PillowFabricID AND OrderItems.ColorID=ItemBasePrice.MiscID AND Customer.ID=ItemBasePrice.CustomerID
                    LEFT JOIN LoadItems ON OrderItems.OrderID=LoadItems.OrderID AND OrderItems.Row=LoadItems.OrderRow
                    LEFT JOIN Loads ON LoadItems.LoadID=Loads.ID
                    LEFT JOIN Location ON ISNULL(Loads.LocationID,Orders.LocationID)=Location.ID
                    LEFT JOIN ShipLabelFormat ON ISNULL(Customer.ShipLabelFormatID,@DefaultShipLabelID)=ShipLabelFormat.ID
                    WHERE Orders.ID = @OrderID AND OrderItems.Row=@OrderRow
                    AND (@LoadID=0 OR (@LoadID>0 AND @LoadID=Loads.ID))
                    ORDER BY Orders.ShipTo,Orders.OrderNumber,Orders.ID,OrderItems.Row"

            objCommand.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = OrderID
            objCommand.Parameters.Add(New SqlParameter("@OrderRow", SqlDbType.BigInt)).Value = OrderRow
            objCommand.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = LoadID
            ' Used in the ShipLabelFormat join only when Customer.ShipLabelFormatID is null, so
            ' customers without their own format share this one.
            objCommand.Parameters.Add(New SqlParameter("@DefaultShipLabelID", SqlDbType.BigInt)).Value = MDI.DefaultShippingLabelID
            objCommand.CommandText = sql
            objReader = objCommand.ExecuteReader
            ' Only the first row in ORDER BY order is used; with LoadID 0 and the row on several
            ' loads, the rows for the other loads are ignored.
            If objReader.Read Then
                ' LabelData is wrapped in ISNULL, so a missing format arrives as an empty string
                ' rather than DBNull and is caught by the test below.
                ZPLData = objReader.Item("LabelData")
                If ZPLData <> "" Then
                    ' Tokens match exactly and case-sensitively, because Replace compares in
                    ' binary by default. A token absent from the template is simply skipped, and a
                    ' misspelled token in the template prints as literal text.
                    ZPLData = Replace(ZPLData, "#Location.Address1#", objReader.Item("LocationAddress1"))
                    ZPLData = Replace(ZPLData, "#Location.City#", objReader.Item("LocationCity"))
                    ZPLData = Replace(ZPLData, "#Location.State#", objReader.Item("Locationstate"))
                    ZPLData = Replace(ZPLData, "#Location.Zip#", objReader.Item("LocationZip"))

                    ZPLData = Replace(ZPLData, "#Orders.ID#", objReader.Item("OrderID"))
                    ZPLData = Replace(ZPLData, "#Orders.OrderNumber#", objReader.Item("OrderNumber"))
                    ZPLData = Replace(ZPLData, "#Orders.ShipTo#", objReader.Item("ShipTo"))
                    ZPLData = Replace(ZPLData, "#Orders.ShipToAddress1#", objReader.Item("ShipToAddress1"))
                    ZPLData = Replace(ZPLData, "#Orders.ShipToAddress2#", objReader.Item("ShipToAddress2"))
                    ZPLData = Replace(ZPLData, "#Orders.ShipToCity#", objReader.Item("ShipToCity"))
                    ZPLData = Replace(ZPLData, "#Orders.ShipToState#", objReader.Item("ShipToState"))
                    ZPLData = Replace(ZPLData, "#Orders.ShipToZip#", objReader.Item("ShipToZip"))
                    ZPLData = Replace(ZPLData, "#OrderItems.Row#", objReader.Item("OrderRow"))
                    ZPLData = Replace(ZPLData, "#OrderItems.ItemName#", objReader.Item("ItemName"))
                    ZPLData = Replace(ZPLData, "#OrderItems.Size1#", objReader.Item("Size1"))
                    ZPLData = Replace(ZPLData, "#OrderItems.Size2#", objReader.Item("Size2"))
                    ZPLData = Replace(ZPLData, "#OrderItems.Color#", objReader.Item("Color"))
                    ZPLData = Replace(ZPLData, "#ItemBasePrice.SKU#", objReader.Item("CustomerItemSKU"))
                    ZPLData = Replace(ZPLData, "#ItemCategory.Name#", objReader.Item("CategoryName"))

                    ' Copies are made by concatenating the filled template. Qty 3 runs the loop
                    ' for i = 1 and 2, so three labels go out in one job; Qty 1 or less skips the
                    ' loop and still prints one label.
                    Dim SingleLabel As String = ZPLData
                    For i As Long = 1 To Qty - 1
                        ZPLData = ZPLData & SingleLabel
                    Next
                    ' The whole string goes to the printer as raw data in a single job, so the
                    ' copies print back to back.
                    RawPrinterHelper.SendStringToPrinter(LabelPrinter, ZPLData)
                End If
            End If
            ' Closed on the normal path before Finally closes the connection.
            objReader.Close()

        Catch ex As Exception
            ' Errors are shown to the user and then swallowed, so the caller cannot tell whether a
            ' label printed.
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection2()
        End Try

    End Sub

    ''' <summary>
    ''' Prints Qty carton labels for one order row from the SerialLabelData template, each with its
    ''' own serial, and records each as a CustomerSNLabel row. SNNext and SNEnd come from the
    ''' caller, but while SNNext is positive they are refreshed from the CustomerGroupFieldID row
    ''' before each carton. RFISNCount is only compared with zero, so it acts as a switch for using
    ''' RF codes.
    ''' </summary>
    Sub PrintSerialLabel(ByVal OrderSource As String, ByVal LoadID As Long, ByVal LoadItemID As Long, ByVal OrderID As Long, ByVal OrderRow As Long, ByVal Qty As Long, ByVal SerialLabelData As String, ByVal EDIDocsRequired As String, ByVal CustomerGroupFieldID As Long, ByVal SNStart As Long, ByVal SNEnd As Long, ByVal SNNext As Long, ByVal RFISNCount As Long, ByVal LabelPrinter As String)
        Dim sql_Update_SN As String = ""
        Dim sql_SN As String = ""
        Dim sql_RFI As String = ""
        Dim sql_Update_RFI As String = ""
        Dim sql_Insert_ID As String = ""
        Dim sql_Update_ID As String = ""
        Dim sql_Details As String = ""
        Dim sql_EDI_DES As String = ""
        Dim sql_EDI_SLN As String = ""

        Dim objCommand_SN As New SqlCommand
        Dim objCommand_Update_SN As New SqlCommand
        Dim objCommand_RFI As New SqlCommand
        Dim objCommand_Update_RFI As New SqlCommand
        Dim objCommand_Insert_ID As New SqlCommand
        Dim objCommand_Update_ID As New SqlCommand
        Dim objCommand As New SqlCommand
        Dim objCommand_EDI_DES As New SqlCommand
        Dim objCommand_EDI_SLN As New SqlCommand
        Dim objReader As SqlDataReader
        Dim ZPLData As String = ""
        Dim FullLabelData As String = SerialLabelData
        Dim CustomerSNGenerated As Boolean = False
        Dim RFISerialGenerated As Boolean = False
        Dim RFISNID As Long = 0
        Dim CustomerSNID As Long = 0
        Dim RFI_SN As String = ""
        Dim SerialLabelID As Long = 0
        Dim CustomerSN As String = ""
        Dim EDIHDRID As Long = 0
        Dim EDI_SLN_ProductAttributes_FI As String = ""
        Dim EDI_SLN_ProductAttributes_BD As String = ""
        Dim VendorPartNumber As String = ""
        Dim ConsumerPartNumber As String = ""
        Dim PONumber As String = ""
        Dim POLineNumber As String = ""
        Dim VendorNumber As String = ""
        Dim EDI_DES_ProductDesc As String = ""
        Dim EDI_DES_ProductDesc_Color As String = ""
        Dim EDI_DES_ProductDesc_Height As String = ""
        Dim EDI_DES_ProductDesc_Width As String = ""
        Dim EDI_DES_ProductDesc_Length As String = ""
        Dim EDI_DES_ProductDesc_TableLeaves As String = ""
        Dim EDI_DES_ProductDesc_Shelves As String = ""
        Dim EDI_DES_ProductDesc_ArmCaps As String = ""
        Dim EDI_DES_ProductDesc_Headrest As String = ""
        Dim EDI_DES_ProductDesc_OrderPrint As String = ""
        Dim AddressCode As String = ""
        Dim LocationAddress1 As String = ""
        Dim LocationCity As String = ""
        Dim LocationState As String = ""
        Dim LocationZip As String = ""
        Dim OrderID_Str As String = ""
        Dim OrderRow_Str As String = ""
        Dim OrderNumber As String = ""
        Dim ShipTo As String = ""
        Dim ShipToAddress1 As String = ""
        Dim ShipToAddress2 As String = ""
        Dim ShipToCity As String = ""
        Dim ShipToState As String = ""
        Dim ShipToZip As String = ""
        Dim ShipToZip5 As String = ""
        Dim ShipMethod As String = ""
        Dim UPC As String = ""
        Dim TAG_CustomerSN As String = ""
        Dim TAG_CustomerSNBC As String = ""
        Dim LoadID_Str As String = ""
        Dim StopNumber As String = ""
        Dim CategoryName As String = ""
        Dim ItemName As String = ""
        Dim Size1 As String = ""
        Dim Size2 As String = ""
        Dim Color As String = ""
        Dim EDICustomerTag As String = ""
        Dim CustomerItemSKU As String = ""

        ' SSCC parts are copied from MDI settings so a template can also print them as separate
        ' tokens.
        Dim TAG_SSCC_AppIdentifier As String = MDI.SSCC_AppIdentifier
        Dim TAG_SSCC_ExensionDigit As String = MDI.SSCC_ExensionDigit
        Dim TAG_SSCC_CompanyPrefix As String = MDI.SSCC_CompanyPrefix
        Dim TAG_SSCC_SN As String = ""
        Dim TAG_SSCC_CheckDigit As String = ""

        Try

            ' All nine commands share one connection. Each reader below is closed before another
            ' command runs, because a connection serves only one open reader unless multiple
            ' active result sets are enabled.
            objCommand_SN.Connection = MDI.DBConn2
            objCommand_Update_SN.Connection = MDI.DBConn2
            objCommand_RFI.Connection = MDI.DBConn2
            objCommand_Update_RFI.Connection = MDI.DBConn2
            objCommand_Insert_ID.Connection = MDI.DBConn2
            objCommand_Update_ID.Connection = MDI.DBConn2
            objCommand.Connection = MDI.DBConn2
            objCommand_EDI_DES.Connection = MDI.DBConn2
            objCommand_EDI_SLN.Connection = MDI.DBConn2
            OpenDBConnection2()

            ' Re-run before each carton so the range reflects numbers already used, including
            ' changes made to the row outside this call.
            sql_SN = "SELECT ISNULL(CustomerGroupField.SNStart,0) AS SNSTart,ISNULL(CustomerGroupField.SNEnd,0) AS SNEnd,ISNULL(CustomerGroupField.SNNext,0) AS SNNext FROM CustomerGroupField WHERE ID=@CustomerGroupFieldID"
            objCommand_SN.Parameters.Add(New SqlParameter("@CustomerGroupFieldID", SqlDbType.BigInt)).Value = CustomerGroupFieldID
            objCommand_SN.CommandText = sql_SN

            sql_Update_SN = "UPDATE CustomerGroupField SET SNNext=@SNNext WHERE ID=@CustomerGroupFieldID"
            ' Parameters are created once with placeholder values and only their Value is
            ' overwritten per carton, so each command object is reused across the whole loop.
            objCommand_Update_SN.Parameters.Add(New SqlParameter("@SNNext", SqlDbType.BigInt)).Value = 0
            objCommand_Update_SN.Parameters.Add(New SqlParameter("@CustomerGroupFieldID", SqlDbType.BigInt)).Value = 0
            objCommand_Update_SN.CommandText = sql_Update_SN

            ' Returns unused RF codes for this order row in RFCode order. Once a code is stamped
            ' with a SerialLabelID it drops out of this query, so successive cartons take
            ' successive codes.
            sql_RFI = "SELECT ID,RFCode FROM EDI_RFI WHERE OrderID=@RFIOrderID AND Row=@RFIOrderRow AND ISNULL(SerialLabelID,0)=0 AND ISNULL(RFCode,'')<>'' ORDER BY RFCode"
            objCommand_RFI.Parameters.Add(New SqlParameter("@RFIOrderID", SqlDbType.BigInt)).Value = OrderID
            objCommand_RFI.Parameters.Add(New SqlParameter("@RFIOrderRow", SqlDbType.BigInt)).Value = OrderRow
            objCommand_RFI.CommandText = sql_RFI

            sql_Update_RFI = "UPDATE EDI_RFI SET SerialLabelID=@CustomerSNID,SerialLabelDate=GETDATE() WHERE ID=@RFIID"
            objCommand_Update_RFI.Parameters.Add(New SqlParameter("@CustomerSNID", SqlDbType.BigInt)).Value = 0
            objCommand_Update_RFI.Parameters.Add(New SqlParameter("@RFIID", SqlDbType.BigInt)).Value = 0
            objCommand_Update_RFI.CommandText = sql_Update_RFI

            ' The row is inserted with an empty CustomerSN and ZPLData first, because the identity
            ' returned by scope_identity is needed to build derived serials; the update command
            ' fills both in later. CartonNumber and CartonCount start at 0.
            sql_Insert_ID = "INSERT INTO CustomerSNLabel (OrderID,OrderRow,LoadID,LoadItemID,CustomerSN,ZPLData,PrintedDate,PrintedBy,CartonNumber,CartonCount) VALUES (@OrderID,@OrderRow,@LoadID,@LoadItemID,@CustomerSN,@ZPLData,GETDATE(),@PrintedBy,0,0);SELECT scope_identity();"
            objCommand_Insert_ID.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = OrderID
            objCommand_Insert_ID.Parameters.Add(New SqlParameter("@OrderRow", SqlDbType.BigInt)).Value = OrderRow
            objCommand_Insert_ID.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = LoadID
            objCommand_Insert_ID.Parameters.Add(New SqlParameter("@LoadItemID", SqlDbType.BigInt)).Value = LoadItemID
            objCommand_Insert_ID.Parameters.Add(New SqlParameter("@CustomerSN", SqlDbType.VarChar)).Value = ""
            objCommand_Insert_ID.Parameters.Add(New SqlParameter("@ZPLData", SqlDbType.Text)).Value = ""
            objCommand_Insert_ID.Parameters.Add(New SqlParameter("@PrintedBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            objCommand_Insert_ID.CommandText = sql_Insert_ID

            ' Uses the same row selection as PrintShipLabel, plus EDI header and detail, UPC, the
            ' SHIPTO address code and the stop number. ISNULL turns missing EDI or load data into
            ' "" or 0 rather than DBNull, and the ship method prefers the load's over the order's.
            sql_Details = "SELECT Orders.ID AS OrderID,Orders.OrderDate,ISNULL(Orders.OrderNumber,'') AS OrderNumber,Customer.Name AS CustomerName,Customer.Address1,ISNULL(Customer.Address2,'') AS Address2,Customer.City,Customer.State,Customer.Zip,
                    ISNULL(Orders.ShipTo,'') AS ShipTo,ISNULL(Orders.ShipToAddress1,'') AS ShipToAddress1,ISNULL(Orders.ShipToAddress2,'') AS ShipToAddress2,ISNULL(Orders.ShiptoCity,'') AS ShipToCity,ISNULL(Orders.ShipToState,'') AS ShipToState,ISNULL(Orders.ShipToZip,'') AS ShipToZip,
                    Location.ID AS LocationID,ISNULL(Location.Address1,'') AS LocationAddress1,ISNULL(Location.City,'') AS LocationCity,ISNULL(Location.State,'') AS LocationState,ISNULL(Location.Zip,'') AS LocationZip,
                    OrderItems.Row AS OrderRow, OrderItems.ItemID, OrderItems.ItemName, OrderItems.Size1, OrderItems.Size2, OrderItems.Color, OrderItems.Quantity,ItemCategory.Name AS CategoryName,OrderItems.Shipped,ISNULL(ItemBasePrice.SKU,'') AS CustomerItemSKU,
                    ISNULL(LoadItems.LoadID,0) AS LoadID,ISNULL(EDI_DET.VendorPartNumber,'') AS VendorPartNumber,ISNULL(EDI_DET.ConsumerPartNumber,'') AS ConsumerPartNumber,ISNULL(EDI_DET.PONumber,'') AS PONumber,ISNULL(EDI_DET.POLineNumber,'') AS POLineNumber,ISNULL(EDI_HDR.VendorNumber,'') AS VendorNumber,
                    ISNULL(EDI_DET.Row,0) AS FusionOrderRow,ISNULL(EDI_HDR.ID,0) AS EDIHDRID,ISNULL(Loads.ShipMethod,Orders.ShipMethod) AS ShipMethod,ISNULL(ItemDetail.UPC,'') AS UPC,ISNULL(EDI_Add.AddressCode,'') AS AddressCode,ISNULL(LoadItems.StopNumber,0) AS StopNumber,
                    ISNULL(OrderItems.EDICustomerTag,'') AS EDICustomerTag
                    From
                    Orders LEFT JOIN OrderItems ON Orders.ID = OrderItems.OrderID
                    LEFT JOIN Customer ON Orders.CustomerID=Customer.ID
                    LEFT JOIN Item ON OrderItems.ItemID=Item.ID
                    LEFT JOIN ItemDetail ON OrderItems.ItemID=ItemDetail.ItemID AND OrderItems.Size1ID=ItemDetail.Size1ID AND OrderItems.Size2ID=ItemDetail.Size2ID AND OrderItems.ColorID=ItemDetail.ColorID
                    LEFT JOIN ItemCategory ON Item.CategoryID=ItemCategory.ID
                    LEFT JOIN ItemBasePrice ON OrderItems.ItemID=ItemBasePrice.StyleID AND OrderItems.Size1ID=ItemBasePrice.BodyFabricID AND OrderItems.Size2ID=ItemBasePrice.PillowFabricID AND OrderItems.ColorID=ItemBasePrice.MiscID AND Customer.ID=ItemBasePrice.CustomerID
                    LEFT JOIN LoadItems ON OrderItems.OrderID=LoadItems.OrderID AND OrderItems.Row=LoadItems.OrderRow
                    LEFT JOIN Loads ON LoadItems.LoadID=Loads.ID
                    LEFT JOIN Location ON ISNULL(Loads.LocationID,Orders.LocationID)=Location.ID
                    LEFT JOIN EDI_DET ON OrderItems.OrderID=EDI_DET.OrderID AND OrderItems.Row=EDI_DET.Row 
                    LEFT JOIN EDI_HDR ON EDI_DET.HDRID=EDI_HDR.ID
                    LEFT JOIN EDI_Add ON Orders.ID=EDI_Add.OrderID AND EDI_Add.Entity='SHIPTO'
                    WHERE Orders.ID = @OrderID AND OrderItems.Row=@OrderRow
                    AND (@LoadID=0 OR (@LoadID>0 AND @LoadID=Loads.ID))
                    ORDER BY Orders.ShipTo,Orders.OrderNumber,Orders.ID,OrderItems.Row"
            objCommand.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = OrderID
            objCommand.Parameters.Add(New SqlParameter("@OrderRow", SqlDbType.BigInt)).Value = OrderRow
            objCommand.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = LoadID
            objCommand.CommandText = sql_Details

            sql_EDI_DES = "SELECT ProductDesc FROM EDI_DES WHERE HDRID=@HDRID AND Row=@OrderRow ORDER BY ID"
            ' EDIHDRID is still 0 at this point; the real header ID is written into @HDRID after
            ' the details query inside the loop.
            objCommand_EDI_DES.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = EDIHDRID
            objCommand_EDI_DES.Parameters.Add(New SqlParameter("@OrderRow", SqlDbType.BigInt)).Value = OrderRow
            objCommand_EDI_DES.CommandText = sql_EDI_DES

            sql_EDI_SLN = "SELECT EDI_SLN.ProductAttributes FROM EDI_SLN WHERE HDRID=@HDRID AND Row=@OrderRow"
            objCommand_EDI_SLN.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = EDIHDRID
            objCommand_EDI_SLN.Parameters.Add(New SqlParameter("@OrderRow", SqlDbType.BigInt)).Value = OrderRow
            objCommand_EDI_SLN.CommandText = sql_EDI_SLN

            sql_Update_ID = "UPDATE CustomerSNLabel SET CustomerSN=@CustomerSN,ZPLData=@ZPLData,CartonNumber=@CartonNumber,CartonCount=@CartonCount WHERE ID=@ID"
            objCommand_Update_ID.Parameters.Add(New SqlParameter("@CustomerSN", SqlDbType.VarChar)).Value = 0
            objCommand_Update_ID.Parameters.Add(New SqlParameter("@ZPLData", SqlDbType.Text)).Value = ""
            objCommand_Update_ID.Parameters.Add(New SqlParameter("@CartonNumber", SqlDbType.BigInt)).Value = 0
            ' Every carton row gets the same CartonCount, so it is set once here rather than per
            ' carton.
            objCommand_Update_ID.Parameters.Add(New SqlParameter("@CartonCount", SqlDbType.BigInt)).Value = Qty
            objCommand_Update_ID.Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt)).Value = 0
            objCommand_Update_ID.CommandText = sql_Update_ID

            ' One pass per carton. A carton that gets no serial is skipped entirely: it writes no
            ' row and adds no label, so fewer than Qty labels can print.
            For i As Long = 1 To Qty
                ' The per-carton flags are reset here, but RFISNID and the EDI and description
                ' variables are not; description fields change only when a matching row is read.
                CustomerSNID = 0
                RFI_SN = ""
                CustomerSNGenerated = False
                RFISerialGenerated = False
                ' A positive SNNext marks a customer range. The latest SNNext and SNEnd are
                ' reloaded, and the values already held are kept if the row is missing.
                If SNNext > 0 Then
                    objReader = objCommand_SN.ExecuteReader
                    If objReader.Read Then
                        SNNext = objReader.Item("SNNext")
                        SNEnd = objReader.Item("SNEnd")
                    End If
                    objReader.Close()

                End If

                ' Takes the next number while SNEnd is still above SNNext. Example: with SNNext
                ' 100 and SNEnd 102, carton 1 gets 101 and saves it as SNNext; carton 2 reloads
                ' 101 and gets 102; carton 3 reloads 102, fails this test, and falls to RF codes
                ' or is skipped.
                If SNNext > 0 And SNEnd > SNNext Then
                    CustomerSNID = SNNext + 1
                    SNNext = CustomerSNID
                    CustomerSNGenerated = True
                ElseIf RFISNCount > 0 Then
                    ' Only the first free code is used for this carton; the reader is closed right
                    ' after, before any other command on the connection runs.
                    objReader = objCommand_RFI.ExecuteReader
                    If objReader.Read Then
                        RFI_SN = objReader.Item("RFCode")
                        RFISNID = objReader.Item("ID")
                    End If
                    objReader.Close()
                    ' RFISerialGenerated is set even when no free code was read; the empty RFI_SN
                    ' then keeps the carton out of the test below.
                    RFISerialGenerated = True
                End If

                ' A carton proceeds when no serial source is configured (SNNext and RFISNCount
                ' both 0), when a range number was drawn, or when an RF code was found.
                If (SNNext = 0 And RFISNCount = 0) Or (SNNext > 0 And CustomerSNID > 0) Or (RFISNCount > 0 And RFI_SN <> "") Then
                    ' ExecuteScalar returns the new row's identity, which becomes this carton's
                    ' SerialLabelID and the basis of derived serials.
                    SerialLabelID = objCommand_Insert_ID.ExecuteScalar

                    ' Only EDI orders store a serial on the label. For other sources CustomerSN
                    ' stays empty, even though a drawn range number is still saved back below.
                    If OrderSource = "EDI" Then
                        If CustomerSNGenerated = True Then
                            CustomerSN = CustomerSNID
                        ElseIf RFISerialGenerated = True Then
                            CustomerSN = RFI_SN
                        Else
                            'EDI - Generate an ASN Serial Number
                            If InStr(1, EDIDocsRequired, "AsnSer") > 0 Then
                                ' ASN-style serial: "00" plus the label ID padded to eight digits,
                                ' so ID 4567 gives "0000004567". An ID longer than eight digits is
                                ' not cut, so the serial grows.
                                CustomerSN = "00" + SerialLabelID.ToString.PadLeft(8, "0"c)
                            Else
                                ' SSCC serial: the MDI prefix parts, then the label ID padded to
                                ' nine digits (4567 gives "000004567"). The check digit is
                                ' computed over that string left-padded to 19 digits and appended,
                                ' and the result is left-padded to 20 characters. Left padding
                                ' leaves the check digit unchanged, since zeros add nothing to the
                                ' weighted sum.
                                TAG_SSCC_SN = SerialLabelID.ToString.PadLeft(9, "0"c)
                                CustomerSN = MDI.SSCC_AppIdentifier & MDI.SSCC_ExensionDigit & MDI.SSCC_CompanyPrefix & TAG_SSCC_SN
                                TAG_SSCC_CheckDigit = GetUCC128CheckDigit(CustomerSN.PadLeft(19, "0"c))
                                CustomerSN = CustomerSN & TAG_SSCC_CheckDigit
                                CustomerSN = CustomerSN.PadLeft(20, "0"c)
                            End If
                        End If
                    Else
                        CustomerSN = ""
                    End If

                    ' The details are read again for each carton with the same parameters; when
                    ' several rows match, the ORDER BY decides which one is first.
                    objReader = objCommand.ExecuteReader
                    If objReader.Read Then
                        ' The header ID read here drives the EDI_DES and EDI_SLN queries below;
                        ' with no EDI data it is 0.
                        EDIHDRID = objReader.Item("EDIHDRID")
                        VendorPartNumber = objReader.Item("VendorPartNumber")
                        PONumber = objReader.Item("PONumber")
                        POLineNumber = objReader.Item("POLineNumber")
                        ConsumerPartNumber = objReader.Item("ConsumerPartNumber")
                        VendorNumber = objReader.Item("VendorNumber")
                        AddressCode = objReader.Item("AddressCode")
                        LocationAddress1 = objReader.Item("LocationAddress1")
                        LocationCity = objReader.Item("LocationCity")
                        LocationState = objReader.Item("LocationState")
                        LocationZip = objReader.Item("LocationZip")

                        ' Values are converted to text here so they can go straight into Replace.
                        OrderID_Str = objReader.Item("OrderID")
                        OrderRow_Str = objReader.Item("OrderRow")
                        OrderNumber = objReader.Item("OrderNumber")
                        ShipTo = objReader.Item("ShipTo")
                        ShipToAddress1 = objReader.Item("ShipToAddress1")
                        ShipToAddress2 = objReader.Item("ShipToAddress2")
                        ShipToCity = objReader.Item("ShipToCity")
                        ShipToState = objReader.Item("ShipToState")
                        ShipToZip = objReader.Item("ShipToZip")
                        ' Keeps the first five characters, so "12345-6789" becomes "12345"; a
                        ' shorter zip is kept whole.
                        ShipToZip5 = Left(objReader.Item("ShipToZip"), 5)
                        ShipMethod = objReader.Item("ShipMethod")
                        UPC = objReader.Item("UPC")

                        TAG_CustomerSN = CustomerSN
                        ' Puts ZPL bar code commands in front of the serial, so a template can
                        ' place #CustomerSNBC# inside a field to print the serial as a bar code.
                        ' The template supplies whatever follows the serial.
                        TAG_CustomerSNBC = "^BY4^B3N,N,150,N,N^FD" & CustomerSN
                        LoadID_Str = objReader.Item("LoadID")
                        StopNumber = objReader.Item("StopNumber")

                        CategoryName = objReader.Item("CategoryName")
                        ItemName = objReader.Item("ItemName")
                        Size1 = objReader.Item("Size1")
                        Size2 = objReader.Item("Size2")
                        Color = objReader.Item("Color")
                        EDICustomerTag = objReader.Item("EDICustomerTag")
                        CustomerItemSKU = objReader.Item("CustomerItemSKU")
                    End If
                    objReader.Close()

                    'EDI_DES---------------------------------------------------
                    objCommand_EDI_DES.Parameters("@HDRID").Value = EDIHDRID
                    objReader = objCommand_EDI_DES.ExecuteReader
                    ' The first row by ID becomes the general description. For each keyword, a
                    ' later matching row overwrites an earlier one, and a single row can fill
                    ' several fields. Because the variables persist across cartons, the general
                    ' description keeps the first carton's value.
                    Do While objReader.Read
                        If EDI_DES_ProductDesc = "" Then
                            EDI_DES_ProductDesc = objReader.Item("ProductDesc")
                        End If
                        If InStr(1, objReader.Item("ProductDesc"), "COLOR:") > 0 Then
                            EDI_DES_ProductDesc_Color = objReader.Item("ProductDesc")
                        End If
                        If InStr(1, objReader.Item("ProductDesc"), "HEIGHT:") > 0 Then
                            EDI_DES_ProductDesc_Height = objReader.Item("ProductDesc")
                        End If
                        If InStr(1, objReader.Item("ProductDesc"), "WIDTH:") > 0 Then
                            EDI_DES_ProductDesc_Width = objReader.Item("ProductDesc")
                        End If
                        If InStr(1, objReader.Item("ProductDesc"), "LENGTH:") > 0 Then
                            EDI_DES_ProductDesc_Length = objReader.Item("ProductDesc")
                        End If
                        If InStr(1, objReader.Item("ProductDesc"), "TABLE LEAVES") > 0 Then
                            EDI_DES_ProductDesc_TableLeaves = objReader.Item("ProductDesc")
                        End If
                        If InStr(1, objReader.Item("ProductDesc"), "SHELVES") > 0 Then
                            EDI_DES_ProductDesc_Shelves = objReader.Item("ProductDesc")
                        End If
                        If InStr(1, objReader.Item("ProductDesc"), "ARMCAPS") > 0 Then
                            EDI_DES_ProductDesc_ArmCaps = objReader.Item("ProductDesc")
                        End If
                        If InStr(1, objReader.Item("ProductDesc"), "HEADREST") > 0 Then
                            EDI_DES_ProductDesc_Headrest = objReader.Item("ProductDesc")
                        End If
                        If InStr(1, objReader.Item("ProductDesc"), "ORDERPRINT:") > 0 Then
                            EDI_DES_ProductDesc_OrderPrint = objReader.Item("ProductDesc")
                        End If

                    Loop
                    objReader.Close()

                    'EDI_SLN---------------------------------------------------
                    objCommand_EDI_SLN.Parameters("@HDRID").Value = EDIHDRID
                    ' Runs against the same header and row as the description query, with its
                    ' header parameter updated just above.
                    objReader = objCommand_EDI_SLN.ExecuteReader
                    Do While objReader.Read
                        ' Matches "FI ;" and "BD ;" anywhere in ProductAttributes; a row that
                        ' contains neither leaves both fields unchanged.
                        If InStr(1, objReader.Item("ProductAttributes"), "FI ;") > 0 Then
                            EDI_SLN_ProductAttributes_FI = objReader.Item("ProductAttributes")
                        End If
                        If InStr(1, objReader.Item("ProductAttributes"), "BD ;") > 0 Then
                            EDI_SLN_ProductAttributes_BD = objReader.Item("ProductAttributes")
                        End If
                    Loop
                    objReader.Close()

                    ' Each carton restarts from the untouched template, so tokens filled for the
                    ' previous carton do not carry over.
                    FullLabelData = SerialLabelData

                    'EDI Tags----------------------------------
                    FullLabelData = Replace(FullLabelData, "#EDI_DET.VendorPartNumber#", VendorPartNumber)
                    FullLabelData = Replace(FullLabelData, "#EDI_DET.PONumber#", PONumber)
                    FullLabelData = Replace(FullLabelData, "#EDI_DET.POLineNumber#", POLineNumber)
                    FullLabelData = Replace(FullLabelData, "#EDI_DET.ConsumerPartNumber#", ConsumerPartNumber)
                    FullLabelData = Replace(FullLabelData, "#EDI_HDR.VendorNumber#", VendorNumber)
                    FullLabelData = Replace(FullLabelData, "#EDI_Add.AddressCode#", AddressCode)

                    'Location Tags----------------------------------
                    FullLabelData = Replace(FullLabelData, "#Location.Address1#", LocationAddress1)
                    FullLabelData = Replace(FullLabelData, "#Location.City#", LocationCity)
                    FullLabelData = Replace(FullLabelData, "#Location.State#", LocationState)
                    FullLabelData = Replace(FullLabelData, "#Location.Zip#", LocationZip)

                    'Order Tags----------------------------------
                    FullLabelData = Replace(FullLabelData, "#Orders.ID#", OrderID_Str)
                    FullLabelData = Replace(FullLabelData, "#OrderItems.Row#", OrderRow_Str)
                    FullLabelData = Replace(FullLabelData, "#Orders.OrderNumber#", OrderNumber)
                    FullLabelData = Replace(FullLabelData, "#Orders.ShipTo#", ShipTo)
                    FullLabelData = Replace(FullLabelData, "#Orders.ShipToAddress1#", ShipToAddress1)
                    FullLabelData = Replace(FullLabelData, "#Orders.ShipToAddress2#", ShipToAddress2)
                    FullLabelData = Replace(FullLabelData, "#Orders.ShipToCity#", ShipToCity)
                    FullLabelData = Replace(FullLabelData, "#Orders.ShipToState#", ShipToState)
                    FullLabelData = Replace(FullLabelData, "#Orders.ShipToZip#", ShipToZip)
                    FullLabelData = Replace(FullLabelData, "#Orders.ShipToZip5#", ShipToZip5)
                    FullLabelData = Replace(FullLabelData, "#Loads.ShipMethod#", ShipMethod)
                    FullLabelData = Replace(FullLabelData, "#Loads.ID#", LoadID_Str)
                    FullLabelData = Replace(FullLabelData, "#LoadItems.StopNumber#", StopNumber)
                    FullLabelData = Replace(FullLabelData, "#ItemDetail.UPC#", UPC)
                    FullLabelData = Replace(FullLabelData, "#CustomerSN#", TAG_CustomerSN)
                    FullLabelData = Replace(FullLabelData, "#CustomerSNBC#", TAG_CustomerSNBC)

                    'Order SKU information----------------------------------
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc#", EDI_DES_ProductDesc)
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc_Color#", EDI_DES_ProductDesc_Color)
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc_Height#", EDI_DES_ProductDesc_Height)
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc_Width#", EDI_DES_ProductDesc_Width)
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc_Length#", EDI_DES_ProductDesc_Length)
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc_TableLeaves#", EDI_DES_ProductDesc_TableLeaves)
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc_Shelves#", EDI_DES_ProductDesc_Shelves)
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc_ArmCaps#", EDI_DES_ProductDesc_ArmCaps)
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc_Headrest#", EDI_DES_ProductDesc_Headrest)
                    FullLabelData = Replace(FullLabelData, "#EDI_DES.ProductDesc_OrderPrint#", EDI_DES_ProductDesc_OrderPrint)
                    FullLabelData = Replace(FullLabelData, "#EDI_SLN.ProductAttributes_FI#", EDI_SLN_ProductAttributes_FI)
                    FullLabelData = Replace(FullLabelData, "#EDI_SLN.ProductAttributes_BD#", EDI_SLN_ProductAttributes_BD)

                    'Carton information----------------------------------
                    FullLabelData = Replace(FullLabelData, "#CartonNumber#", i)
                    FullLabelData = Replace(FullLabelData, "#CartonCount#", Qty)
                    FullLabelData = Replace(FullLabelData, "#TAG_SSCC_AppIdentifier#", TAG_SSCC_AppIdentifier)
                    FullLabelData = Replace(FullLabelData, "#TAG_SSCC_ExensionDigit#", TAG_SSCC_ExensionDigit)
                    FullLabelData = Replace(FullLabelData, "#TAG_SSCC_CompanyPrefix#", TAG_SSCC_CompanyPrefix)
                    ' These tokens are empty for range, RF code and ASN serials, since only the
                    ' SSCC branch sets them; once set, they are not cleared for later cartons.
                    FullLabelData = Replace(FullLabelData, "#TAG_SSCC_SN#", TAG_SSCC_SN)
                    FullLabelData = Replace(FullLabelData, "#TAG_SSCC_CheckDigit#", TAG_SSCC_CheckDigit)

                    'ClosingStrip information----------------------------------
                    FullLabelData = Replace(FullLabelData, "#ItemCategory.Name#", CategoryName)
                    FullLabelData = Replace(FullLabelData, "#OrderItems.ItemName#", ItemName)
                    FullLabelData = Replace(FullLabelData, "#OrderItems.Size1#", Size1)
                    FullLabelData = Replace(FullLabelData, "#OrderItems.Size2#", Size2)
                    FullLabelData = Replace(FullLabelData, "#OrderItems.Color#", Color)
                    FullLabelData = Replace(FullLabelData, "#OrderItems.EDICustomerTag#", EDICustomerTag)
                    FullLabelData = Replace(FullLabelData, "#ItemBasePrice.SKU#", CustomerItemSKU)

                    ' Labels accumulate in one string and are printed together after the loop.
                    ZPLData = ZPLData & FullLabelData

                    ' The drawn number is saved right after use, so the reload at the next carton
                    ' moves past it.
                    If CustomerSNGenerated = True Then
                        objCommand_Update_SN.Parameters("@SNNext").Value = CustomerSNID
                        objCommand_Update_SN.Parameters("@CustomerGroupFieldID").Value = CustomerGroupFieldID
                        objCommand_Update_SN.ExecuteNonQuery()
                    End If

                    ' Stamping the RF code row with this label's ID removes it from the free-code
                    ' query.
                    If RFISerialGenerated = True Then
                        objCommand_Update_RFI.Parameters("@CustomerSNID").Value = SerialLabelID
                        objCommand_Update_RFI.Parameters("@RFIID").Value = RFISNID
                        objCommand_Update_RFI.ExecuteNonQuery()
                    End If

                    ' Completes the row inserted above with the final serial, the filled label and
                    ' its carton number.
                    objCommand_Update_ID.Parameters("@CustomerSN").Value = CustomerSN
                    objCommand_Update_ID.Parameters("@ZPLData").Value = FullLabelData
                    objCommand_Update_ID.Parameters("@CartonNumber").Value = i
                    objCommand_Update_ID.Parameters("@ID").Value = SerialLabelID
                    objCommand_Update_ID.ExecuteNonQuery()

                End If

            Next

            ' Sends one print job for all cartons. If an error stops the loop, the rows and
            ' counter updates for earlier cartons stay in the database but nothing prints; if no
            ' carton qualified, an empty string is sent.
            RawPrinterHelper.SendStringToPrinter(LabelPrinter, ZPLData)

        Catch ex As Exception
            ' Errors are shown and swallowed, as in PrintShipLabel.
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection2()
        End Try


    End Sub

    ''' <summary>
    ''' GS1 (UCC-128) mod-10 check digit of a digit string: from the rightmost digit the weights are
    ''' 3, 1, 3, 1, ...; the check digit brings the weighted sum up to a multiple of ten. Leading zeros
    ''' add nothing, so the value may be padded on the left.
    ''' </summary>
    Public Function GetUCC128CheckDigit(ByVal digits As String) As String
        Dim Sum As Integer = 0
        Dim Weight As Integer = 3

        ' Walks from the rightmost digit, so the weight pattern is anchored at the right end
        ' whatever the length.
        For i As Integer = digits.Length - 1 To 0 Step -1
            ' Val of a single character gives its digit value; a non-digit character gives 0.
            Sum += Val(digits.Chars(i)) * Weight
            ' Subtracting from 4 toggles the weight between 3 and 1.
            Weight = 4 - Weight
        Next

        ' Example for "123": 3×3 + 2×1 + 1×3 = 14, and (10 − 4) Mod 10 = 6. The outer Mod turns a
        ' sum already ending in 0 into check digit 0 rather than 10.
        Return ((10 - (Sum Mod 10)) Mod 10).ToString
    End Function

End Module
