' Builds an 856 ship-notice flat file from every load whose EDIASNCode is 'P', then marks those
' loads as sent. One large query returns a row per shipped order line, or per serial, sorted by
' load, stop, order and row. A single reader loop detects breaks in that sort order: a new
' load-stop starts PAR, HDR and ADD records; a finished order writes an ORD record followed by its
' buffered HFX, DET, DES, RFI and DFX records; a finished stop writes a SUM record. The text is
' appended to 856data.txt in the acknowledgement folder before the Loads table is updated, and the
' reader and the secondary commands run on separate connections.
Imports TimeSystem.MainMod
Imports TimeSystem.QBMod
Imports TimeSystem.EDIMod
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.OleDb
Imports System.Text
Imports System.IO
Imports System.Deployment
Partial Public Class EDIProcessor
    Inherits System.Windows.Forms.Form

    Private Sub btnProcessEDIASN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcessEDIASN.Click
        Dim cmd As New SqlCommand
        Dim cmdUpdate As New SqlCommand
        Dim cmdDFX As New SqlCommand
        Dim dr, drDFX As SqlDataReader
        Dim mySQL As String = ""
        Dim mySQLUpdate As String = ""
        Dim mySQLDFX As String = ""
        ' Both flags are set again on every row from the partner's DocsRequired text: "856grp"
        ' sets the first flag, "856split" sets the second, and anything else clears both.
        Dim PartnerGroup856GRP As Boolean = False
        Dim PartnerGroup856SPLIT As Boolean = False
        ' These hold the previous row's keys for break detection; zero means no row has been read
        ' yet.
        Dim LoadID As Long = 0
        Dim OrderID As Long = 0
        Dim OrderRow As Long = 0
        Dim PODate As String = ""
        Dim PONumber As String = ""
        Dim StopNumber As String = ""
        Dim PartnerGroup As String = ""
        Dim LoadStop As String = ""
        Dim ReferenceNumber As String = ""
        ' Sum* totals cover one load-stop and feed its SUM record. Ord* totals cover one order and
        ' feed its ORD record.
        Dim SumLineCount As Long = 0
        Dim SumQtyCount As Long = 0
        Dim SumWeightCount As Double = 0
        Dim SumCubesCount As Double = 0
        Dim OrdLineCount As Long = 0
        Dim OrdWeightCount As Double = 0
        Dim OrdCubesCount As Double = 0
        ' The ORD record carries totals that are only known after all of an order's lines are
        ' read, so its detail records are buffered here and written after it.
        Dim OrderSTR As String = ""
        Dim HFXSTR As String = ""
        Dim DETSTR As String = ""
        Dim DFXSTR As String = ""
        Dim Sep As String = "|"
        ' The whole file is built in memory and written once, after the reader loop ends.
        Dim WriteLine As String = ""
        Dim EDIcode As String = "856"
        ' These are the loads that received a SUM record; they are set to 'S' only after the file
        ' write succeeds.
        Dim SentLoads As New List(Of Long)

        Try
            ' The main reader keeps DBConn busy until it is closed, so the per-row DFX lookups and
            ' the final updates use DBConn2.
            cmd.Connection = MDI.DBConn
            cmdUpdate.Connection = MDI.DBConn2
            cmdDFX.Connection = MDI.DBConn2
            OpenDBConnection()
            OpenDBConnection2()

            'Load DataReader with all orders and their order items
            mySQL = "
SELECT 
Orders.ID As OrderID,Orders.EDIAckDate,Orders.RequestedShipDate,Orders.ShipTo,ISNULL(Orders.ShipToAddress1,'') AS ShipToAddress1,ISNULL(Orders.ShipToAddress2,'') AS ShipToAddress2,Orders.ShipToCity,Orders.ShipToState,Orders.ShipToZip,Orders.ShipToContact,
OrderItems.Row AS OrderRow,OrderItems.Quantity AS OrderQty,OrderItems.PriceEach,OrderItems.ItemName,OrderItems.Size1 AS BodyFabric,OrderItems.Size2 AS PillowFabric,OrderItems.Color AS Misc,
EDI_HDR.ID As HDRID,EDI_HDR.PartnerGroup,EDI_HDR.PONumber,EDI_HDR.PODate,EDI_HDR.ShipmentDate,EDI_HDR.VendorNumber,EDI_ADD.AddressCode,ISNULL(EDI_HDR.ManualControl,'') AS ManualControl,
Customer.Name AS CustomerName,
ISNULL(EDI_DET.POLineNumber,OrderItems.Row) AS POLineNumber,CASE WHEN EDI_DET.PocQty860<>'' THEN EDI_DET.PocQty860 ELSE ISNULL(EDI_DET.Qty,OrderItems.Quantity) END AS Qty,ISNULL(ShipmentItems.Qty,0) AS ShipQty,CASE WHEN EDI_DET.PocPrice860<>'' THEN EDI_DET.PocPrice860 ELSE ISNULL(EDI_DET.Price,OrderItems.PriceEach) END AS Price,ISNULL(EDI_DET.ConsumerPartNumber,'') AS ConsumerPartNumber,ISNULL(EDI_DET.VendorPartNumber,'') AS VendorPartNumber,ISNULL(EDI_DET.MfgPartNumber,'') AS MfgPartNumber,ISNULL(EDI_DET.UPCNumber,'') AS UPCNumber,EDI_DET.ID As DETID,
ISNULL(Item.ID,0) AS ItemID,ISNULL(Item.Name,'') AS ItemName,ISNULL(Item.Description,'') AS ItemDesc,ISNULL(ItemSize1.Name,'') AS BodyFabric,ISNULL(ItemSize2.Name,'') AS PillowFabric,ISNULL(ItemColor.Name,'') AS Misc,ISNULL(ItemDetail.Size1ID,0) AS BodyFabricID,ISNULL(ItemDetail.Size2ID,0) AS PillowFabricID,ISNULL(ItemDetail.ColorID,0) AS MiscID,ISNULL(ItemDetail.Weight,0) AS Weight,ISNULL(ItemDetail.Cubes,0) AS Cubes,ISNULL(ItemDetail.LandedCost,0) AS LandedCost,ISNULL(Item.Seats,0) AS Seats,ISNULL(ItemDetail.RetailPrice,0) AS RetailPrice,
ISNULL(EDI_ADD_CustomerTag.Name,'') AS CustomerTagADD,ISNULL(EDI_HFX_CustomerTag.FlexValue,'') AS CustomerTagHFX,ISNULL(EDI_HTX_CustomerTag.TextValue,'') AS CustomerTagHTX,ISNULL(EDI_DAD_CustomerTag.Name,'')+' - '+ISNULL(EDI_DAD_CustomerTag.AddressCode,'') AS CustomerTagDAD,
ISNULL(EDIPartners.DocsRequired,'') AS DocsRequired,Orders.Status AS OrderStatus,
Loads.ID AS LoadID,Loads.LoadDate,Loads.EDIASNDate,Shipment.ID AS ShipmentID,Shipment.ShipDate,Shipment.ShipMethod,Shipment.FOB,ISNULL(Shipment.TrailerNumber,'') AS TrailerNumber,ISNULL(Shipment.SealNumber,'') AS SealNumber
,CASE WHEN NOT CustomerSNLabel.ID IS NULL THEN ISNULL(CustomerSNLabel.CustomerSN,'0') ELSE CAST(ISNULL(ItemSN.ID,'0') AS VARCHAR) END AS CustomerSN,ISNULL(Shipmethod.SCAC,'') AS SCAC,ISNULL(ItemSN.ID,0) AS FusionSN
,LoadItems.StopNumber
FROM 
Loads LEFT JOIN LoadItems ON Loads.ID=LoadItems.LoadID
LEFT JOIN OrderItems ON LoadItems.OrderID=OrderItems.OrderID AND LoadItems.OrderRow=OrderItems.Row
LEFT JOIN Orders ON OrderItems.OrderID=Orders.ID 
LEFT JOIN (SELECT MAX(ID) AS MaxID,OrderID FROM EDI_HDR GROUP BY OrderID) EDI_HDR_Max ON Orders.ID=EDI_HDR_Max.OrderID
LEFT JOIN EDI_HDR ON EDI_HDR_Max.MaxID=EDI_HDR.ID
LEFT JOIN EDI_ADD On EDI_HDR.ID=EDI_ADD.HDRID And EDI_ADD.Entity='SHIPTO'
LEFT JOIN Customer ON EDI_HDR.PartnerGroup=Customer.EDIPartnerGroup AND EDI_Add.AddressCode=Customer.EDIAddressCode
LEFT JOIN EDI_ADD EDI_ADD_CustomerTag On EDI_HDR.ID=EDI_ADD_CustomerTag.HDRID And EDI_ADD_CustomerTag.Entity='RQ'
LEFT JOIN EDI_HFX EDI_HFX_CustomerTag ON EDI_HDR.ID=EDI_HFX_CustomerTag.HDRID AND EDI_HFX_CustomerTag.Label='TAG_ID'
LEFT JOIN EDI_HTX EDI_HTX_CustomerTag On EDI_HDR.ID=EDI_HTX_CustomerTag.HDRID And EDI_HTX_CustomerTag.TextValue Like '%Tag Cust%'
LEFT JOIN EDI_DET ON EDI_HDR.ID=EDI_DET.HDRID And OrderItems.Row=EDI_DET.Row
LEFT JOIN EDI_DAD EDI_DAD_CustomerTag On EDI_DET.ID=EDI_DAD_CustomerTag.DETID And EDI_DAD_CustomerTag.Entity='SO'
LEFT JOIN EDIPartners ON EDI_HDR.PartnerGroup=EDIPartners.PartnerCode
LEFT JOIN ItemDetail On OrderItems.ItemID=ItemDetail.ItemID And OrderItems.Size1ID=ItemDetail.Size1ID AND OrderItems.Size2ID=ItemDetail.Size2ID AND OrderItems.ColorID=ItemDetail.ColorID
LEFT JOIN Item On ItemDetail.ItemID=Item.ID LEFT JOIN ItemSize1 On ItemDetail.Size1ID=ItemSize1.ID LEFT JOIN ItemSize2 On ItemDetail.Size2ID=ItemSize2.ID LEFT JOIN ItemColor On ItemDetail.ColorID=ItemColor.ID  
LEFT JOIN ShipmentItems ON OrderItems.OrderID=ShipmentItems.OrderID AND OrderItems.Row=ShipmentItems.Row
LEFT JOIN Shipment ON ShipmentItems.ShipmentID=Shipment.ID --and Loads.ID=Shipment.LoadID
LEFT JOIN ItemSN ON OrderItems.OrderID=ItemSN.BCScannedOrderID AND OrderItems.Row=ItemSN.BCScannedOrderRow AND Shipment.ID=Itemsn.ShipmentID
LEFT JOIN ShipMethod ON Shipment.ShipMethod=ShipMethod.Name
LEFT JOIN CustomerSNLabel ON ItemSN.CustomerSNLabelID=CustomerSNLabel.ID
WHERE 
(Loads.EDIASNCode='P') AND NOT EDI_HDR.ID IS NULL AND NOT EDI_DET.ID IS NULL AND ISNULL(ShipmentItems.Qty,0)<>0 AND CHARINDEX('856',ISNULL(EDIPartners.DocsRequired,''),0)>0
ORDER BY Loads.ID,LoadItems.StopNumber,Orders.ID,OrderItems.Row,EDI_HDR.ID,EDI_DET.POLineNumber"

            ' The query uses only the newest EDI_HDR per order and requires a detail row, a
            ' nonzero shipped quantity and "856" in the partner's DocsRequired. An 860 change
            ' quantity or price replaces the original when it is not blank. CustomerSN takes the
            ' label's serial when a label is linked; otherwise it takes the ItemSN ID as text, and
            ' "0" when there is none. The ORDER BY drives all of the break logic in the loop.
            cmd.CommandText = mySQL

            'Update Loads table after EDI ASN has been created
            mySQLUpdate = "UPDATE Loads SET EDIASNCode=@EDIASNCode,EDIASNDate=GETDATE(),EDIASNNotes=@EDIASNNotes WHERE ID=@LoadID"
            cmdUpdate.CommandText = mySQLUpdate
            ' The parameters are created once with placeholder values and reassigned for each
            ' load. The notes stay empty.
            cmdUpdate.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = 0
            cmdUpdate.Parameters.Add(New SqlParameter("@EDIASNCode", SqlDbType.VarChar)).Value = ""
            cmdUpdate.Parameters.Add(New SqlParameter("@EDIASNNotes", SqlDbType.VarChar)).Value = ""

            'Load DataReader with all related orders' EDI DFX fields
            mySQLDFX = "SELECT * FROM EDI_DFX WHERE HDRID=@HDRID AND Row=@OrderRow"
            cmdDFX.CommandText = mySQLDFX
            ' These values are overwritten before each lookup, once for each detail row in split
            ' mode.
            cmdDFX.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdDFX.Parameters.Add(New SqlParameter("@OrderRow", SqlDbType.BigInt)).Value = 0

            dr = cmd.ExecuteReader
            While dr.Read = True
                'Put together a string for each unique stop that is added to the ASN file
                If InStr(dr.Item("DocsRequired"), "856grp") > 0 Then               'Is this partner set up to process multiple orders on one shipment file called "856grp"
                    PartnerGroup856GRP = True
                    PartnerGroup856SPLIT = False
                ElseIf InStr(dr.Item("DocsRequired"), "856split") > 0 Then          'Is this partner set up to process multiple orders on one shipment file called "856split"
                    PartnerGroup856GRP = False
                    PartnerGroup856SPLIT = True
                Else                                                                'Ship files are written one to order
                    PartnerGroup856GRP = False
                    PartnerGroup856SPLIT = False
                End If
                ' A load-stop break happens when either key differs from the previous row. For
                ' example, load 5 stop 1 followed by load 5 stop 2 is a break, and the first row
                ' is always a break because LoadID starts at 0.
                If LoadID <> dr.Item("LoadID") Or StopNumber <> dr.Item("StopNumber") Then
                    ' This runs only when a previous stop exists that needs its open order and SUM
                    ' record flushed.
                    If LoadID <> 0 Then
                        ' The reader already sits on the new row, so the ORD record uses the
                        ' PartnerGroup, LoadStop, PONumber and PODate values saved from the
                        ' previous row.
                        If OrdLineCount > 0 Then
                            OrderSTR = "ORD" & Sep & PartnerGroup & Sep & LoadStop & Sep & PONumber & Sep & PODate & Sep & OrdLineCount & Sep & OrdWeightCount & Sep & OrdCubesCount & "~" & vbCrLf
                            ' ReferenceNumber holds the first non-blank trailer number seen, and
                            ' it is written as an HFX reference record.
                            If Trim(ReferenceNumber) <> "" Then
                                HFXSTR = HFXSTR & "HFX" & Sep & PartnerGroup & Sep & LoadStop & Sep & "REFERENCENUMBER" & Sep & ReferenceNumber & "~" & vbCrLf
                            End If
                            WriteLine = WriteLine & OrderSTR & HFXSTR & DETSTR & DFXSTR
                            DETSTR = ""
                            HFXSTR = ""
                            DFXSTR = ""
                            OrdLineCount = 0
                            OrdWeightCount = 0
                            OrdCubesCount = 0
                            ReferenceNumber = ""
                        End If
                        ' The totals and the load update belong to the stop just finished, so a
                        ' load with several stops is updated once per stop, after the file is
                        ' written.
                        WriteLine = WriteLine & "SUM" & Sep & PartnerGroup & Sep & LoadStop & Sep & SumLineCount & Sep & SumQtyCount & Sep & SumWeightCount & Sep & SumCubesCount & "~" & vbCrLf
                        SentLoads.Add(LoadID)
                        ' The stop totals restart for the new load-stop, which gets its own SUM
                        ' record.
                        SumLineCount = 0
                        SumQtyCount = 0
                        SumWeightCount = 0
                        SumCubesCount = 0
                    End If
                    ' The PAR record carries the new row's partner group and the 856 code in two
                    ' fields.
                    WriteLine = WriteLine & "PAR" & Sep & dr.Item("PartnerGroup") & Sep & EDIcode & Sep & EDIcode & "~" & vbCrLf                         'Write Load-Stop header record
                    ' The identifier is the load ID, with "-stop" appended unless the stop is "0".
                    ' For example, load 1234 stop 2 gives "1234-2" and stop 0 gives "1234". Every
                    ' later record repeats this identifier.
                    WriteLine = WriteLine & "HDR" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep
                    ' A load with no earlier ASN date always gets "00". Otherwise "856grp"
                    ' partners get "07", "856split" partners get "05", and all others get "00".
                    If dr.Item("EDIASNDate") Is System.DBNull.Value Then
                        WriteLine = WriteLine & "00" & Sep
                    ElseIf PartnerGroup856GRP = True Then
                        WriteLine = WriteLine & "07" & Sep
                    ElseIf PartnerGroup856SPLIT = True Then
                        WriteLine = WriteLine & "05" & Sep
                    Else
                        WriteLine = WriteLine & "00" & Sep
                    End If
                    ' The date and time fields use the current local clock, the ship date is
                    ' formatted as yyyyMMdd, and the record ends with two empty fields.
                    WriteLine = WriteLine & Format(Now, "yyyyMMdd") & Sep & Format(Now, "HHmmss") & Sep & dr.Item("VendorNumber") & Sep & dr.Item("ShipmentID") & Sep & dr.Item("SCAC") & Sep & dr.Item("ShipMethod") & Sep & Format(dr.Item("ShipDate"), "yyyyMMdd") & Sep & "" & Sep & "" & Sep
                    ' Split partners get five more fields: an empty field, "TL" when a trailer or
                    ' seal number exists, the trailer number, the seal number and the load-stop
                    ' identifier.
                    If PartnerGroup856SPLIT = True Then
                        WriteLine = WriteLine & "" & Sep & IIf(dr.Item("TrailerNumber") <> "" Or dr.Item("SealNumber") <> "", "TL", "") & Sep & IIf(dr.Item("TrailerNumber") <> "", dr.Item("TrailerNumber"), "") & Sep & IIf(dr.Item("SealNumber") <> "", dr.Item("SealNumber"), "") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "")
                    End If
                    WriteLine = WriteLine & "~" & vbCrLf
                    ' The ship-from address is fixed. "856grp" partners get "USA" in the final
                    ' country field, and the field stays empty for all other partners.
                    WriteLine = WriteLine & "ADD" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & "SHIP-FROM" & Sep & "Sample Company, Inc." & Sep & Sep & Sep & "100 Commerce Dr" & Sep & Sep & "Springfield" & Sep & "MS" & Sep & "00000" & Sep
                    If PartnerGroup856GRP = True Then
                        WriteLine = WriteLine & "USA"
                    End If
                    WriteLine = WriteLine & "~" & vbCrLf
                    ' The ship-to name comes from the Customer row matched on partner group and
                    ' address code. Only ShipToAddress1 is written; ShipToAddress2 is not used.
                    WriteLine = WriteLine & "ADD" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & "SHIP-TO" & Sep & dr.Item("CustomerName") & Sep & dr.Item("AddressCode") & Sep & Sep & dr.Item("ShipTo") & Sep & dr.Item("ShipToAddress1") & Sep & dr.Item("ShipToCity") & Sep & dr.Item("ShipToState") & Sep & dr.Item("ShipToZip") & Sep
                    If PartnerGroup856GRP = True Then
                        WriteLine = WriteLine & "USA"
                    End If
                    WriteLine = WriteLine & "~" & vbCrLf
                End If

                ' OrderID > 0 skips the first row. If a load-stop break just flushed this order,
                ' OrdLineCount is already 0, so the inner check keeps the order from being written
                ' twice.
                If OrderID <> dr.Item("OrderID") And OrderID > 0 Then                                      'If we are at a new order, process the previous order
                    If OrdLineCount > 0 Then
                        OrderSTR = "ORD" & Sep & PartnerGroup & Sep & LoadStop & Sep & PONumber & Sep & PODate & Sep & OrdLineCount & Sep & OrdWeightCount & Sep & OrdCubesCount & "~" & vbCrLf
                        ' For "856grp" partners, the HFX record here takes its trailer number and
                        ' load-stop from the row just read, not from the saved previous-row
                        ' values.
                        If PartnerGroup856GRP = True Then
                            If Trim(dr.Item("TrailerNumber")) <> "" Then
                                HFXSTR = HFXSTR & "HFX" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & "REFERENCENUMBER" & Sep & dr.Item("TrailerNumber") & "~" & vbCrLf
                            End If
                        End If
                        ' The records are written in the order ORD, HFX, then details. DFX records
                        ' are added to DETSTR in split mode, so they appear inside the detail
                        ' block.
                        WriteLine = WriteLine & OrderSTR & HFXSTR & DETSTR & DFXSTR
                        DETSTR = ""
                        HFXSTR = ""
                        DFXSTR = ""
                        OrdLineCount = 0
                        OrdWeightCount = 0
                        OrdCubesCount = 0
                    End If
                End If
                ' In split mode each reader row, for example one per serial from the ItemSN join,
                ' becomes its own DET record with a shipped quantity of 1. An order row with 3
                ' serials therefore yields 3 DET records, adds 3 to both line counts and adds the
                ' unit weight 3 times.
                If PartnerGroup856SPLIT = True Then
                    DETSTR = DETSTR & "DET" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & dr.Item("POLineNumber") & Sep & dr.Item("Qty") & Sep & "1" & Sep & "EA" & Sep & dr.Item("ConsumerPartNumber") & Sep & dr.Item("VendorPartNumber") & Sep & dr.Item("ItemName") & Sep & dr.Item("UPCNumber") & Sep & Sep & Sep
                    ' The unit weight is written in two fields, followed by four fixed "1" fields.
                    DETSTR = DETSTR & Sep & dr.Item("Weight") & Sep & dr.Item("Weight") & Sep & "1" & Sep & "1" & Sep & "1" & Sep & "1" & "~" & vbCrLf
                    DETSTR = DETSTR & "DES" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & dr.Item("BodyFabric") & " " & dr.Item("PillowFabric") & " " & dr.Item("Misc") & "~" & vbCrLf
                    SumLineCount = SumLineCount + 1
                    SumQtyCount = SumQtyCount + 1
                    SumWeightCount = SumWeightCount + GetValue(dr.Item("Weight"))
                    SumCubesCount = SumCubesCount + GetValue(dr.Item("Cubes"))
                    OrdLineCount = OrdLineCount + 1
                    OrdWeightCount = OrdWeightCount + GetValue(dr.Item("Weight"))
                    OrdCubesCount = OrdCubesCount + GetValue(dr.Item("Cubes"))
                    ' Each row in split mode writes an RFI record right after its DET and DES
                    ' records whenever CustomerSN is not blank.
                    If dr.Item("CustomerSN").ToString() <> "" Then
                        DETSTR = DETSTR & "RFI" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & dr.Item("CustomerSN") & "~" & vbCrLf
                    End If
                    ' The flex fields are looked up by the header ID and the order row, so every
                    ' row of the same order line repeats the same DFX records.
                    cmdDFX.Parameters("@HDRID").Value = dr.Item("HDRID")
                    cmdDFX.Parameters("@OrderRow").Value = dr.Item("OrderRow")
                    drDFX = cmdDFX.ExecuteReader
                    While drDFX.Read = True
                        DETSTR = DETSTR & "DFX" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & dr.Item("POLineNumber") & Sep & drDFX.Item("Label") & Sep & drDFX.Item("FlexValue") & "~" & vbCrLf
                    End While
                    ' The DFX reader must be closed before the command runs again for the next row
                    ' on DBConn2.
                    drDFX.Close()
                Else                                                                                        'Else we are processing a single order on a line which covers each line of every order
                    ' Several rows can share one order line, one for each serial. DET is written
                    ' only on the first row of each order line, whenever the order or the row
                    ' number changes. The totals are scaled by the shipped quantity: for example,
                    ' ShipQty 2 and Weight 40.5 add 81 to both weight totals. SumLineCount grows
                    ' by 1 while OrdLineCount grows by 2, so the ORD count is in units.
                    If OrderID <> dr.Item("OrderID") Or OrderRow <> dr.Item("OrderRow") Then
                        DETSTR = DETSTR & "DET" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & dr.Item("POLineNumber") & Sep & dr.Item("Qty") & Sep & GetValue(dr.Item("ShipQty")) & Sep & "EA" & Sep & dr.Item("ConsumerPartNumber") & Sep & dr.Item("VendorPartNumber") & Sep & dr.Item("ItemName") & Sep & dr.Item("UPCNumber") & Sep & Sep & Sep & "~" & vbCrLf
                        DETSTR = DETSTR & "DES" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & dr.Item("BodyFabric") & " " & dr.Item("PillowFabric") & " " & dr.Item("Misc") & "~" & vbCrLf
                        SumLineCount = SumLineCount + 1
                        SumQtyCount = SumQtyCount + GetValue(dr.Item("ShipQty"))
                        SumWeightCount = SumWeightCount + (GetValue(dr.Item("ShipQty")) * GetValue(dr.Item("Weight")))
                        SumCubesCount = SumCubesCount + (GetValue(dr.Item("ShipQty")) * GetValue(dr.Item("Cubes")))
                        OrdLineCount = OrdLineCount + GetValue(dr.Item("ShipQty"))
                        OrdWeightCount = OrdWeightCount + (GetValue(dr.Item("ShipQty")) * GetValue(dr.Item("Weight")))
                        OrdCubesCount = OrdCubesCount + (GetValue(dr.Item("ShipQty")) * GetValue(dr.Item("Cubes")))
                    End If
                    ' This check runs on every row, not just the first, so each serial of the line
                    ' adds its own RFI after the line's DET record.
                    If dr.Item("CustomerSN").ToString() <> "" Then
                        DETSTR = DETSTR & "RFI" & Sep & dr.Item("PartnerGroup") & Sep & dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "") & Sep & dr.Item("CustomerSN") & "~" & vbCrLf
                    End If
                End If
                ' These values are saved for the next break, because by the time a break is
                ' detected the reader has already moved past this row.
                PartnerGroup = dr.Item("PartnerGroup")
                LoadStop = dr.Item("LoadID") & IIf(dr.Item("StopNumber") <> "0", "-" & dr.Item("StopNumber"), "")       'In case we are at the last stop and we break on a single order, we need to know this data for the order string
                LoadID = dr.Item("LoadID")
                OrderID = dr.Item("OrderID")
                OrderRow = dr.Item("OrderRow")
                PODate = dr.Item("PODate")
                PONumber = dr.Item("PONumber")
                ' The first non-blank trailer number is kept. It is cleared only when a load-stop
                ' break flushes an order, so within one stop it carries across orders.
                If ReferenceNumber = "" And dr.Item("TrailerNumber") <> "" Then
                    ReferenceNumber = dr.Item("TrailerNumber")
                End If
                ' StopNumber is compared as text on the next row.
                StopNumber = dr.Item("StopNumber")
            End While
            dr.Close()

            ' After the loop the last order is always still open, so it is flushed here whenever
            ' at least one row was read.
            If OrderID > 0 Then             'Write out the last order
                OrderSTR = "ORD" & Sep & PartnerGroup & Sep & LoadStop & Sep & PONumber & Sep & PODate & Sep & OrdLineCount & Sep & OrdWeightCount & Sep & OrdCubesCount & "~" & vbCrLf
                If Trim(ReferenceNumber) <> "" Then
                    HFXSTR = HFXSTR & "HFX" & Sep & PartnerGroup & Sep & LoadStop & Sep & "REFERENCENUMBER" & Sep & ReferenceNumber & "~" & vbCrLf
                End If
                WriteLine = WriteLine & OrderSTR & HFXSTR & DETSTR & DFXSTR
                DETSTR = ""
                DFXSTR = ""
            End If
            ' The last load-stop gets its SUM record here, because no following row triggers a
            ' break for it.
            If LoadID <> 0 Then
                WriteLine = WriteLine & "SUM" & Sep & PartnerGroup & Sep & LoadStop & Sep & SumLineCount & Sep & SumQtyCount & Sep & SumWeightCount & Sep & SumCubesCount & "~" & vbCrLf
                SentLoads.Add(LoadID)
            End If

            ' When the query returns no rows, the file is not touched and SentLoads is empty, so
            ' nothing is updated.
            If WriteLine <> "" Then
                Dim enc As New UTF8Encoding(False)

                ' The file is appended to rather than replaced, and it has no byte order mark.
                ' Path.Combine adds a path separator between the folder and the name when needed.
                Using sw As New StreamWriter(Path.Combine(txtEDIAckFolder.Text, "856data.txt"), True, enc)
                    sw.Write(WriteLine)
                End Using
            End If

            ' The updates run only after the write succeeds. If the write throws, the code jumps
            ' to the Catch block and every load keeps 'P', so the next run picks them up again.
            For Each SentLoadID As Long In SentLoads
                cmdUpdate.Parameters("@LoadID").Value = SentLoadID
                cmdUpdate.Parameters("@EDIASNCode").Value = "S"
                cmdUpdate.ExecuteNonQuery()
            Next

        Catch ex As Exception
            ' Any failure, including one in the query, the file write or an update, is shown to
            ' the user with its full text and is not rethrown.
            System.Windows.Forms.MessageBox.Show(ex.ToString())
        Finally
            ' Both connections are closed whether or not an exception occurred.
            CloseDBConnection()
            CloseDBConnection2()
        End Try


    End Sub

End Class
