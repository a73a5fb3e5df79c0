' Builds 855 acknowledgment records for EDI orders whose acknowledgment code is P, appends them to
' a text file, then sets those orders' code to S. A click handler runs one joined query over
' orders, order lines and each order's newest EDI header, walks the sorted rows, and groups them
' into PAR, HDR and ADD segments per order, DET and DES segments per line, and a closing SUM
' segment. Order IDs are collected while the text is built and updated on a second connection only
' after the file is written. A second handler picks the output folder.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class EDIProcessor
    Inherits System.Windows.Forms.Form

#Region "855 Acknowledgment"
    ''' <summary>
    ''' Builds the whole output in one string, relying on rows arriving grouped by order: a change
    ''' of OrderID closes the previous order with SUM and opens the next with PAR, HDR and ADD.
    ''' </summary>
    Private Sub btnProcessEDIAck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcessEDIAck.Click
        Dim cmd As New SqlCommand
        Dim updatecmd As New SqlCommand
        Dim dr As SqlDataReader
        Dim query As String = ""
        Dim updatequery As String = ""
        ' Zero means no order has been read yet, so both the SUM guard inside the loop and the one
        ' after it depend on real order IDs being nonzero.
        Dim CurrentOrderID As Long = 0
        Dim PrevPartnerGroup As String = ""
        Dim PrevPONumber As String = ""
        ' Per-order totals for the SUM segment, reset whenever an order is closed.
        Dim TotalLines As Long = 0
        Dim TotalUnits As Long = 0
        Dim TotalPrice As Double = 0
        Dim tempstr As String = ""
        ' Filled as each order is closed, but read only after the file is written, so an exception
        ' before then leaves every order at code P.
        Dim AckedOrderIDs As New List(Of Long)

        ' Separates fields within a segment, while "~" plus CRLF ends each segment.
        Dim delimiter As String = "|"

        Dim cur855 As String = "855"

        Try
            cmd.Connection = MDI.DBConn
            updatecmd.Connection = MDI.DBConn2

            Call OpenDBConnection()  'Open the first database connection
            Call OpenDBConnection2() 'Open the second database connection

            query = "SELECT " & vbCrLf
            query = query & "Orders.ID As OrderID,Orders.EDIAckDate,Orders.RequestedShipDate,Orders.ShipTo,ISNULL(Orders.ShipToAddress1,'') AS ShipToAddress1,ISNULL(Orders.ShipToAddress2,'') AS ShipToAddress2,Orders.ShipToCity,Orders.ShipToState,Orders.ShipToZip,Orders.ShipToContact," & vbCrLf
            query = query & "OrderItems.Row AS OrderRow,OrderItems.Quantity,ISNULL(OrderItems.Shipped,0) AS Shipped,OrderItems.PriceEach,OrderItems.ItemName,OrderItems.Size1 AS BodyFabric,OrderItems.Size2 AS PillowFabric,OrderItems.Color AS Misc," & vbCrLf
            query = query & "EDI_HDR.ID As HDRID,EDI_HDR.PartnerGroup,EDI_HDR.PONumber,EDI_HDR.PODate,EDI_HDR.ShipmentDate,EDI_HDR.VendorNumber,EDI_ADD.AddressCode,ISNULL(EDI_HDR.ManualControl,'') AS ManualControl," & vbCrLf
            query = query & "Customer.Name AS CustomerName," & vbCrLf
            ' ISNULL falls back to the order line's own row, quantity and price when no EDI_DET
            ' row has the same Row, so lines added outside the EDI document still produce DET
            ' segments.
            query = query & "ISNULL(EDI_DET.POLineNumber,OrderItems.Row) AS POLineNumber,ISNULL(EDI_DET.Qty,OrderItems.Quantity) AS Qty,ISNULL(EDI_DET.Price,OrderItems.PriceEach) AS Price,ISNULL(EDI_DET.ConsumerPartNumber,'') AS ConsumerPartNumber,ISNULL(EDI_DET.VendorPartNumber,'') AS VendorPartNumber,ISNULL(EDI_DET.MfgPartNumber,'') AS MfgPartNumber,ISNULL(EDI_DET.UPCNumber,'') AS UPCNumber,EDI_DET.ID As DETID," & vbCrLf
            query = query & "ISNULL(Item.ID,0) AS ItemID,ISNULL(Item.Name,'') AS ItemName,ISNULL(Item.Description,'') AS ItemDesc,ISNULL(ItemSize1.Name,'') AS BodyFabric,ISNULL(ItemSize2.Name,'') AS PillowFabric,ISNULL(ItemColor.Name,'') AS Misc,ISNULL(ItemDetail.Size1ID,0) AS BodyFabricID,ISNULL(ItemDetail.Size2ID,0) AS PillowFabricID,ISNULL(ItemDetail.ColorID,0) AS MiscID,ISNULL(ItemDetail.Weight,0) AS Weight,ISNULL(ItemDetail.Cubes,0) AS Cubes,ISNULL(ItemDetail.LandedCost,0) AS LandedCost,ISNULL(Item.Seats,0) AS Seats,ISNULL(ItemDetail.RetailPrice,0) AS RetailPrice," & vbCrLf
            query = query & "ISNULL(EDI_ADD_CustomerTag.Name,'') AS CustomerTagADD,ISNULL(EDI_HFX_CustomerTag.FlexValue,'') AS CustomerTagHFX,ISNULL(EDI_HTX_CustomerTag.TextValue,'') AS CustomerTagHTX,ISNULL(EDI_DAD_CustomerTag.Name,'')+' - '+ISNULL(EDI_DAD_CustomerTag.AddressCode,'') AS CustomerTagDAD," & vbCrLf
            query = query & "ISNULL(EDIPartners.DocsRequired,'') AS DocsRequired,Orders.Status AS OrderStatus" & vbCrLf
            query = query & "FROM " & vbCrLf
            ' EDI_HDR_Max keeps only the newest EDI_HDR per order, as in the 810 and 856, so an 860
            ' linked to the same order does not repeat every line.
            query = query & "Orders LEFT JOIN (SELECT MAX(ID) AS MaxID,OrderID FROM EDI_HDR GROUP BY OrderID) EDI_HDR_Max ON Orders.ID=EDI_HDR_Max.OrderID LEFT JOIN EDI_HDR ON EDI_HDR_Max.MaxID=EDI_HDR.ID" & vbCrLf
            query = query & "LEFT JOIN EDI_ADD On EDI_HDR.ID=EDI_ADD.HDRID And EDI_ADD.Entity='SHIPTO'" & vbCrLf
            query = query & "LEFT JOIN Customer ON EDI_HDR.PartnerGroup=Customer.EDIPartnerGroup AND EDI_Add.AddressCode=Customer.EDIAddressCode" & vbCrLf
            query = query & "LEFT JOIN EDI_ADD EDI_ADD_CustomerTag On EDI_HDR.ID=EDI_ADD_CustomerTag.HDRID And EDI_ADD_CustomerTag.Entity='RQ'" & vbCrLf
            query = query & "LEFT JOIN EDI_HFX EDI_HFX_CustomerTag ON EDI_HDR.ID=EDI_HFX_CustomerTag.HDRID AND EDI_HFX_CustomerTag.Label='TAG_ID'" & vbCrLf
            query = query & "LEFT JOIN EDI_HTX EDI_HTX_CustomerTag On EDI_HDR.ID=EDI_HTX_CustomerTag.HDRID And EDI_HTX_CustomerTag.TextValue Like '%Tag Cust%'" & vbCrLf
            query = query & "LEFT JOIN OrderItems On Orders.ID=OrderItems.OrderID " & vbCrLf
            query = query & "LEFT JOIN EDI_DET ON EDI_HDR.ID=EDI_DET.HDRID And OrderItems.Row=EDI_DET.Row" & vbCrLf
            query = query & "LEFT JOIN EDI_DAD EDI_DAD_CustomerTag On EDI_DET.ID=EDI_DAD_CustomerTag.DETID And EDI_DAD_CustomerTag.Entity='SO'" & vbCrLf
            query = query & "LEFT JOIN EDIPartners ON EDI_HDR.PartnerGroup=EDIPartners.PartnerCode" & vbCrLf
            query = query & "LEFT JOIN ItemDetail On OrderItems.ItemID=ItemDetail.ItemID And OrderItems.Size1ID=ItemDetail.Size1ID AND OrderItems.Size2ID=ItemDetail.Size2ID AND OrderItems.ColorID=ItemDetail.ColorID" & vbCrLf
            query = query & "LEFT JOIN Item On ItemDetail.ItemID=Item.ID LEFT JOIN ItemSize1 On ItemDetail.Size1ID=ItemSize1.ID LEFT JOIN ItemSize2 On ItemDetail.Size2ID=ItemSize2.ID LEFT JOIN ItemColor On ItemDetail.ColorID=ItemColor.ID  " & vbCrLf
            query = query & "WHERE " & vbCrLf
            ' After a successful run the code becomes S, so the same orders drop out of later
            ' runs. Void orders are included even when AppStatus is EDI, and the EDI_HDR check
            ' discards orders the left join found no header for.
            query = query & "Orders.EDIAckCode='P' AND (Orders.Appstatus<>'EDI' OR Orders.Status='Void') AND NOT EDI_HDR.ID IS NULL" & vbCrLf
            ' Sorting by Orders.ID first keeps each order's rows together. If an order's rows were
            ' split, it would get several PAR, HDR and SUM groups, and its ID would be added to
            ' the list more than once.
            query = query & "ORDER BY Orders.ID,OrderItems.Row,EDI_HDR.ID,EDI_DET.POLineNumber"

            cmd.CommandText = query

            ' EDIAckNotes keeps the empty value set below because the loop never changes it, so
            ' every acknowledged order has its notes cleared.
            updatequery = "UPDATE Orders SET EDIAckCode=@EDIAckCode,EDIAckDate=GETDATE(),EDIAckNotes=@EDIAckNotes WHERE ID=@OrderID"
            updatecmd.CommandText = updatequery
            ' The parameters are created once, and only their values are reassigned for each order
            ' in the update loop.
            updatecmd.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            updatecmd.Parameters.Add(New SqlParameter("@EDIAckCode", SqlDbType.VarChar)).Value = ""
            updatecmd.Parameters.Add(New SqlParameter("@EDIAckNotes", SqlDbType.VarChar)).Value = ""

            dr = cmd.ExecuteReader

            While dr.Read
                ' The first row of a new order starts a group. Every later row of the same order
                ' adds only DET and DES segments.
                If CurrentOrderID <> dr("OrderID") Then
                    'We are reading a complete new order, so let's write out the control data and record the current order to be set to successful once the file is written
                    If CurrentOrderID <> 0 Then
                        'Enter the SUM segment of the record to be written out, we also record the order to be set to successful after the file is written
                        tempstr = tempstr & "SUM" & delimiter & PrevPartnerGroup & delimiter & PrevPONumber & delimiter & TotalLines & delimiter & TotalUnits & delimiter & TotalPrice & "~" & vbCrLf

                        AckedOrderIDs.Add(CurrentOrderID)

                        TotalLines = 0
                        TotalUnits = 0
                        TotalPrice = 0
                    End If

                    tempstr = tempstr & "PAR" & delimiter & dr("PartnerGroup") & delimiter & cur855 & delimiter & cur855 & "~" & vbCrLf

                    ' The HDR carries the internal order ID and today's date in yyyyMMdd format
                    ' next to the partner's PO number and PO date.
                    tempstr = tempstr & "HDR" & delimiter & dr("PartnerGroup") & delimiter & dr("PONumber") & delimiter & dr("PODate") & delimiter & Format(Now.Date, "yyyyMMdd") & delimiter & dr("OrderID") & delimiter & "AC" & delimiter

                    ' An order with no earlier EDIAckDate is sent with 00. One acknowledged before
                    ' is sent with 04.
                    If dr("EDIAckDate") Is DBNull.Value Then
                        tempstr = tempstr & "00" & delimiter
                    Else
                        tempstr = tempstr & "04" & delimiter
                    End If

                    ' The empty fields keep later values at fixed positions. Adding or removing a
                    ' delimiter shifts every field after it.
                    tempstr = tempstr & dr("VendorNumber") & delimiter & delimiter & delimiter & Format(dr("RequestedShipDate"), "yyyyMMdd") & delimiter & delimiter & delimiter & delimiter & delimiter & delimiter & delimiter & delimiter & delimiter & delimiter & delimiter & delimiter & delimiter & "~" & vbCrLf

                    ' Only ShipToAddress1 is sent, and the country is always USA.
                    tempstr = tempstr & "ADD" & delimiter & dr("PartnerGroup") & delimiter & dr("PONumber") & delimiter & "SHIPTO" & delimiter & dr("CustomerName") & delimiter & dr("AddressCode") & delimiter & delimiter & dr("ShipTo") & delimiter & dr("ShipToAddress1") & delimiter & dr("ShipToCity") & delimiter & dr("ShipToState") & delimiter & dr("ShipToZip") & delimiter & "USA" & "~" & vbCrLf

                End If

                ' For a live order, the second quantity field is the open amount, Quantity minus
                ' Shipped. For example, 5 ordered and 2 shipped gives 3.
                If dr("OrderStatus") <> "Void" Then
                    tempstr = tempstr & "DET" & delimiter & dr("PartnerGroup") & delimiter & dr("PONumber") & delimiter & dr("POLineNumber") & delimiter & dr("Qty") & delimiter & GetValue(dr("Quantity")) - GetValue(dr("Shipped")) & delimiter & dr("Price") & delimiter & dr("PriceEach") & delimiter & dr("ConsumerPartNumber") & delimiter & dr("ItemName") & delimiter & dr("VendorPartNumber") & delimiter & dr("UPCNumber") & delimiter

                    tempstr = tempstr & Format(dr("RequestedShipDate"), "yyyyMMdd") & delimiter & delimiter & delimiter

                    ' The IA/IR choice tests the ordered Quantity, not the open amount. A fully
                    ' shipped line with Quantity 5 is still marked IA with 0 open.
                    If GetValue(dr("Quantity")) > 0 Then
                        tempstr = tempstr & "IA" & "~" & vbCrLf
                    Else
                        tempstr = tempstr & "IR" & "~" & vbCrLf
                    End If
                Else
                    ' Every line of a void order is sent with a 0 quantity and IR, whatever was
                    ' ordered or shipped.
                    tempstr = tempstr & "DET" & delimiter & dr("PartnerGroup") & delimiter & dr("PONumber") & delimiter & dr("POLineNumber") & delimiter & dr("Qty") & delimiter & "0" & delimiter & dr("Price") & delimiter & dr("PriceEach") & delimiter & dr("ConsumerPartNumber") & delimiter & dr("ItemName") & delimiter & dr("VendorPartNumber") & delimiter & dr("UPCNumber") & delimiter

                    tempstr = tempstr & Format(dr("RequestedShipDate"), "yyyyMMdd") & delimiter & delimiter & delimiter

                    tempstr = tempstr & "IR" & "~" & vbCrLf
                End If

                ' The three fabric and misc names are joined by spaces. Empty lookups from the
                ' ISNULL defaults leave extra spaces.
                tempstr = tempstr & "DES" & delimiter & dr("PartnerGroup") & delimiter & dr("PONumber") & delimiter & dr("BodyFabric") & " " & dr("PillowFabric") & " " & dr("Misc") & "~" & vbCrLf

                PrevPartnerGroup = dr("PartnerGroup")
                PrevPONumber = dr("PONumber")
                ' TotalLines counts every row, void orders included, while units and price add up
                ' only non-void open amounts. For example, two lines each with 3 ordered, 1
                ' shipped and 10 each give 2 lines, 4 units and 40.
                TotalLines = TotalLines + 1
                If dr("OrderStatus") <> "Void" Then
                    TotalUnits = TotalUnits + (GetValue(dr("Quantity")) - GetValue(dr("Shipped")))
                    TotalPrice = TotalPrice + ((GetValue(dr("Quantity")) - GetValue(dr("Shipped"))) * GetValue(dr("PriceEach")))
                End If
                CurrentOrderID = dr("OrderID")
            End While

            dr.Close()

            ' Closes the last order, which the loop never does because no later OrderID change
            ' follows it.
            If CurrentOrderID <> 0 Then
                'Enter the SUM segment of the record to be written out, we also record the order to be set to successful after the file is written
                tempstr = tempstr & "SUM" & delimiter & PrevPartnerGroup & delimiter & PrevPONumber & delimiter & TotalLines & delimiter & TotalUnits & delimiter & TotalPrice & "~" & vbCrLf

                AckedOrderIDs.Add(CurrentOrderID)
            End If

            ' When the query returns no rows, no file is created or touched.
            If tempstr <> "" Then
                Dim utf8 As New System.Text.UTF8Encoding(False) 'Passing False ensures no BOM Characters
                ' Path.Combine adds a path separator between the folder and the name when needed.
                ' True opens the file in append mode, so each run adds to the existing file.
                Using sw As New StreamWriter(Path.Combine(txtEDIAckFolder.Text, "855data.txt"), True, utf8)
                    sw.Write(tempstr)
                End Using
            End If

            ' Runs only after the write succeeded. If an update fails partway, the rest keep code
            ' P and are selected and appended again on the next click.
            For Each AckedID As Long In AckedOrderIDs
                updatecmd.Parameters("@OrderID").Value = AckedID
                updatecmd.Parameters("@EDIAckCode").Value = "S"
                updatecmd.ExecuteNonQuery()
            Next

        Catch ex As Exception
            ' Any failure in the query, the file write or the updates ends up here after the steps
            ' before it have already taken effect.
            MessageBox.Show(ex.ToString)
        Finally
            ' Runs on success and failure alike, so both connections opened above are closed
            ' either way.
            Call CloseDBConnection() 'Close the database connection
            Call CloseDBConnection2() 'Close the database connection 2
        End Try
    End Sub
#End Region

    Private Sub btnBrowse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse2.Click
        Dim FolderBrowser As New FolderBrowserDialog

        ' Show the FolderBrowserDialog.
        FolderBrowser.ShowNewFolderButton = True
        Dim result As DialogResult = FolderBrowser.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            txtEDIAckFolder.Text = FolderBrowser.SelectedPath
            ' Adds a trailing backslash, although Path.Combine in the writer works with or without
            ' one.
            If Mid(txtEDIAckFolder.Text, txtEDIAckFolder.Text.Length, 1) <> "\" Then
                txtEDIAckFolder.Text &= "\"
            End If
        End If
    End Sub
End Class
