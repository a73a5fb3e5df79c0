' Exports invoices flagged P as an 810 flat file, with one run per button click. One joined query
' on DBConn returns a row per shipped order line, ordered by invoice, and the loop uses a control
' break on InvoiceID: the first row of an invoice writes its header records, every row writes
' detail records plus any EDI_DFX flex records read on DBConn2, and a change of invoice (or the
' end of the rows) writes the previous invoice's charge and summary records. All records collect
' in one string, which is appended to 810data.txt in the txtEDIAckFolder folder once the reader is
' finished. Only after that write are the collected invoice IDs set to S on DBConn2, and the
' Finally block closes both connections.
Partial Public Class EDIProcessor
    Inherits System.Windows.Forms.Form

    Private Sub btnProcessEDIInvoice_Click(sender As Object, e As EventArgs) Handles btnProcessEDIInvoice.Click
        Dim cm1 As New SqlClient.SqlCommand
        Dim cm2 As New SqlClient.SqlCommand
        Dim cm3 As New SqlClient.SqlCommand
        Dim dr1, dr2 As SqlClient.SqlDataReader
        Dim SQL1, SQL2, SQL3 As String
        SQL1 = ""
        SQL2 = ""
        SQL3 = ""
        ' InvoiceID starts at 0, so the first row always counts as a new invoice but has no
        ' earlier invoice to close; the charge variables below hold the current invoice's values
        ' until its trailer is written.
        Dim InvoiceID As Long = 0
        Dim PartnerGroup As String = ""
        Dim PONumber As String = ""
        Dim Qty As Long = 0
        Dim ShipQtyTotal As Long = 0
        Dim Total As Double = 0.0
        Dim Freight As Double = 0.0
        Dim Misc As Double = 0.0
        Dim Tax As Double = 0.0
        Dim MinOrderFee As Double = 0.0
        Dim CCFee As Double = 0.0
        Dim Surcharge As Double = 0.0
        Dim MaterialSurcharge As Double = 0.0
        ' Holds the whole output. Every record is pipe-delimited fields, led by a record type and
        ' usually the partner group and PO number, and closed with "~" and CRLF.
        Dim SACLine As String = ""
        ' IDs of invoices whose records are in SACLine; they are marked only after the file write
        ' succeeds.
        Dim SentInvoices As New List(Of Long)
        Dim Delimiter As String = "|"

        Dim TransactionSet As String = "810"

        Try
            cm1.Connection = MDI.DBConn
            cm2.Connection = MDI.DBConn2
            ' The update and the DFX lookup share DBConn2 because dr1 stays open on DBConn the
            ' whole time. DBConn2 never holds two open readers, since dr2 is closed before the
            ' next row, and so before the updates after the file is written.
            cm3.Connection = MDI.DBConn2
            OpenDBConnection()
            OpenDBConnection2()
            ' Only invoices with EDI_Invoice_Code P and lines with a nonzero Shipped count are
            ' returned. OrderItems is joined through ShipmentItems.Row, so only lines on the
            ' invoice's shipment appear. EDI_HDR is narrowed to the highest ID per order, and
            ' POLineNumber and Qty fall back to the order row and quantity when no EDI_DET row
            ' matches. Sorting by Invoice.ID first keeps each invoice's rows together, which the
            ' control break in the loop depends on.
            SQL1 = "" _
            & "SELECT " & vbCrLf _
            & "                Orders.ID As OrderID,Orders.EDIAckDate,Orders.RequestedShipDate,Orders.ShipTo,ISNULL(Orders.ShipToAddress1,'') AS ShipToAddress1,ISNULL(Orders.ShipToAddress2,'') AS ShipToAddress2,Orders.ShipToCity,Orders.ShipToState,Orders.ShipToZip,Orders.ShipToContact," & vbCrLf _
            & "                OrderItems.Row AS OrderRow,OrderItems.Quantity,ISNULL(OrderItems.Shipped,0) AS Shipped,OrderItems.PriceEach,OrderItems.ItemName,OrderItems.Size1 AS BodyFabric,OrderItems.Size2 AS PillowFabric,OrderItems.Color AS Misc," & vbCrLf _
            & "                EDI_HDR.ID As HDRID,EDI_HDR.PartnerGroup,EDI_HDR.PONumber,EDI_HDR.PODate,EDI_HDR.ShipmentDate,EDI_HDR.VendorNumber,EDI_ADD.AddressCode,ISNULL(EDI_HDR.ManualControl,'') AS ManualControl," & vbCrLf _
            & "                Customer.Name AS CustomerName," & vbCrLf _
            & "                ISNULL(EDI_DET.POLineNumber,OrderItems.Row) AS POLineNumber,ISNULL(EDI_DET.Qty,OrderItems.Quantity) AS Qty,EDI_DET.Price,ISNULL(EDI_DET.ConsumerPartNumber,'') AS ConsumerPartNumber,ISNULL(EDI_DET.VendorPartNumber,'') AS VendorPartNumber,ISNULL(EDI_DET.MfgPartNumber,'') AS MfgPartNumber,ISNULL(EDI_DET.UPCNumber,'') AS UPCNumber,EDI_DET.ID As DETID," & vbCrLf _
            & "                ISNULL(Item.ID,0) AS ItemID,ISNULL(Item.Name,'') AS ItemName,ISNULL(Item.Description,'') AS ItemDesc,ISNULL(ItemSize1.Name,'') AS BodyFabric,ISNULL(ItemSize2.Name,'') AS PillowFabric,ISNULL(ItemColor.Name,'') AS Misc,ISNULL(ItemDetail.Size1ID,0) AS BodyFabricID,ISNULL(ItemDetail.Size2ID,0) AS PillowFabricID,ISNULL(ItemDetail.ColorID,0) AS MiscID,ISNULL(ItemDetail.Weight,0) AS Weight,ISNULL(ItemDetail.Cubes,0) AS Cubes,ISNULL(ItemDetail.LandedCost,0) AS LandedCost,ISNULL(Item.Seats,0) AS Seats,ISNULL(ItemDetail.RetailPrice,0) AS RetailPrice," & vbCrLf _
            & "                ISNULL(EDI_ADD_CustomerTag.Name,'') AS CustomerTagADD,ISNULL(EDI_HFX_CustomerTag.FlexValue,'') AS CustomerTagHFX,ISNULL(EDI_HTX_CustomerTag.TextValue,'') AS CustomerTagHTX,ISNULL(EDI_DAD_CustomerTag.Name,'')+' - '+ISNULL(EDI_DAD_CustomerTag.AddressCode,'') AS CustomerTagDAD," & vbCrLf _
            & "                ISNULL(EDIPartners.DocsRequired,'') AS DocsRequired,Orders.Status AS OrderStatus" & vbCrLf _
            & "                ,Invoice.ID AS InvoiceID,Invoice.ShipmentID,Invoice.InvoiceDate,Invoice.DueDate,Invoice.TermsName,Invoice.TermDiscount,Invoice.TermDiscountDays,Invoice.TermDueDays,Orders.FreightBilling,Invoice.Freight,Invoice.Miscellaneous,Invoice.Tax,Invoice.MinOrderFee,Invoice.CCFee,Invoice.Surcharge,Invoice.MaterialSurcharge,Invoice.Subtotal,Invoice.Total,ISNULL(ShipmentItems.Qty,0) AS ShipQty" & vbCrLf _
            & "                ,ISNULL(Shipmethod.SCAC,'') AS SCAC,ISNULL(Shipment.Shipmethod,'') AS ShipMethod" & vbCrLf _
            & vbTab & vbTab & vbTab & vbTab & "FROM " & vbCrLf _
            & "                Invoice LEFT JOIN Shipment ON Invoice.ShipmentID=Shipment.ID" & vbCrLf _
            & "                LEFT JOIN ShipmentItems ON Shipment.ID=ShipmentItems.ShipmentID" & vbCrLf _
            & "                LEFT JOIN Orders ON Invoice.OrderID=Orders.ID" & vbCrLf _
            & "                LEFT JOIN OrderItems On Orders.ID=OrderItems.OrderID And ShipmentItems.Row=OrderItems.Row -- EDI_DET.Row=OrderItems.Row" & vbCrLf _
            & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN (SELECT MAX(ID) AS MaxID,OrderID FROM EDI_HDR GROUP BY OrderID) EDI_HDR_Max ON Orders.ID=EDI_HDR_Max.OrderID" & vbCrLf _
            & "                LEFT JOIN EDI_HDR ON EDI_HDR_Max.MaxID=EDI_HDR.ID -- Orders.ID=EDI_HDR.OrderID AND EDI_HDR.DocumentType='860'" & vbCrLf _
            & "                LEFT JOIN EDI_ADD On EDI_HDR.ID=EDI_ADD.HDRID And EDI_ADD.Entity='SHIPTO'" & vbCrLf _
            & "                LEFT JOIN Customer ON EDI_HDR.PartnerGroup=Customer.EDIPartnerGroup AND EDI_Add.AddressCode=Customer.EDIAddressCode" & vbCrLf _
            & "                LEFT JOIN EDI_ADD EDI_ADD_CustomerTag On EDI_HDR.ID=EDI_ADD_CustomerTag.HDRID And EDI_ADD_CustomerTag.Entity='RQ'" & vbCrLf _
            & "                LEFT JOIN EDI_HFX EDI_HFX_CustomerTag ON EDI_HDR.ID=EDI_HFX_CustomerTag.HDRID AND EDI_HFX_CustomerTag.Label='TAG_ID'" & vbCrLf _
            & "                LEFT JOIN EDI_HTX EDI_HTX_CustomerTag On EDI_HDR.ID=EDI_HTX_CustomerTag.HDRID And EDI_HTX_CustomerTag.TextValue Like '%Tag Cust%'" & vbCrLf _
            & "                LEFT JOIN EDI_DET ON EDI_HDR.ID=EDI_DET.HDRID AND EDI_DET.Row=OrderItems.Row" & vbCrLf _
            & "                LEFT JOIN EDI_DAD EDI_DAD_CustomerTag On EDI_DET.ID=EDI_DAD_CustomerTag.DETID And EDI_DAD_CustomerTag.Entity='SO'" & vbCrLf _
            & "                LEFT JOIN EDIPartners ON EDI_HDR.PartnerGroup=EDIPartners.PartnerCode" & vbCrLf _
            & "                LEFT JOIN ItemDetail On OrderItems.ItemID=ItemDetail.ItemID And OrderItems.Size1ID=ItemDetail.Size1ID AND OrderItems.Size2ID=ItemDetail.Size2ID AND OrderItems.ColorID=ItemDetail.ColorID" & vbCrLf _
            & "                LEFT JOIN Item On ItemDetail.ItemID=Item.ID LEFT JOIN ItemSize1 On ItemDetail.Size1ID=ItemSize1.ID LEFT JOIN ItemSize2 On ItemDetail.Size2ID=ItemSize2.ID LEFT JOIN ItemColor On ItemDetail.ColorID=ItemColor.ID  " & vbCrLf _
            & "                LEFT JOIN ShipMethod ON Shipment.ShipMethod=ShipMethod.Name" & vbCrLf _
            & vbTab & vbTab & vbTab & vbTab & "WHERE " & vbCrLf _
            & "                (Invoice.EDI_Invoice_Code='P') AND ISNULL(OrderItems.Shipped,0)<>0" & vbCrLf _
            & "                ORDER BY Invoice.ID,Orders.ID,OrderItems.Row,EDI_HDR.ID,EDI_DET.POLineNumber"
            cm1.CommandText = SQL1
            ' Prepared now but run only after the file is written, once per collected invoice;
            ' GETDATE() stamps the send time on the server.
            SQL2 = "UPDATE Invoice SET EDI_Invoice_Code=@EDI_Invoice_Code,EDI_Sent_Date=GETDATE() WHERE ID=@InvoiceID"
            cm2.CommandText = SQL2
            ' The parameter values here are placeholders; each is overwritten before every
            ' execution.
            cm2.Parameters.Add(New SqlClient.SqlParameter("@InvoiceID", SqlDbType.BigInt)).Value = 0
            cm2.Parameters.Add(New SqlClient.SqlParameter("@EDI_Invoice_Code", SqlDbType.VarChar)).Value = ""
            SQL3 = "SELECT * FROM EDI_DFX WHERE HDRID=@HDRID AND Row=@OrderRow"
            cm3.CommandText = SQL3
            ' Set per detail row from that row's HDRID and OrderRow before each lookup.
            cm3.Parameters.Add(New SqlClient.SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cm3.Parameters.Add(New SqlClient.SqlParameter("@OrderRow", SqlDbType.BigInt)).Value = 0
            ' dr1 stays open on DBConn for the whole loop.
            dr1 = cm1.ExecuteReader
            Do While dr1.Read
                ' Control break: true on the first row and whenever the invoice changes. A run of
                ' rows for invoices 7, 7, 9 writes the header for 7, two details, the trailer for
                ' 7, then the header for 9; the trailer for 9 comes after the loop.
                If InvoiceID <> dr1("InvoiceID") Then
                    If InvoiceID <> 0 Then
                        ' The values used here are those carried from the previous invoice's last
                        ' row. A positive amount is written with C, a negative one with A and its
                        ' minus sign, and zero writes nothing; freight of 40 gives C with 40,
                        ' freight of -15 gives A with -15.
                        If Freight > 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "D240" & Delimiter & Freight & Delimiter & "FREIGHT~" & vbCrLf
                        ElseIf Freight < 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "D240" & Delimiter & Freight & Delimiter & "FREIGHT~" & vbCrLf
                        End If
                        ' Misc is stored already negated, so it is always written with A, whatever
                        ' its sign, and skipped only at zero.
                        If Not Misc = 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "C310" & Delimiter & Misc & Delimiter & "Misc~" & vbCrLf
                        End If
                        If Tax > 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "H850" & Delimiter & Tax & Delimiter & "Tax~" & vbCrLf
                        ElseIf Tax < 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "H850" & Delimiter & Tax & Delimiter & "Tax~" & vbCrLf
                        End If
                        If MinOrderFee > 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "E063" & Delimiter & MinOrderFee & Delimiter & "Min Order Fee~" & vbCrLf
                        ElseIf MinOrderFee < 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "E063" & Delimiter & MinOrderFee & Delimiter & "Min Order Fee~" & vbCrLf
                        End If
                        ' The CC fee shares the E063 code with the minimum order fee; only the
                        ' text field tells the two records apart.
                        If CCFee > 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "E063" & Delimiter & CCFee & Delimiter & "CC Fee~" & vbCrLf
                        ElseIf CCFee < 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "E063" & Delimiter & CCFee & Delimiter & "CC Fee~" & vbCrLf
                        End If
                        If Surcharge > 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "D270" & Delimiter & Surcharge & Delimiter & "Surcharge~" & vbCrLf
                        ElseIf Surcharge < 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "D270" & Delimiter & Surcharge & Delimiter & "Surcharge~" & vbCrLf
                        End If
                        ' The material surcharge writes the same "Surcharge" text as the plain
                        ' surcharge but with its own code, C030.
                        If MaterialSurcharge > 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "C030" & Delimiter & MaterialSurcharge & Delimiter & "Surcharge~" & vbCrLf
                        ElseIf MaterialSurcharge < 0 Then
                            SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "C030" & Delimiter & MaterialSurcharge & Delimiter & "Surcharge~" & vbCrLf
                        End If

                        ' SUM closes the invoice: the invoice total, the number of detail rows
                        ' written, and the summed shipped quantity.
                        SACLine = SACLine & "SUM" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & Total & Delimiter & Qty & Delimiter & ShipQtyTotal & "~" & vbCrLf

                        ' The invoice is only listed at its break, while its records are still
                        ' held in SACLine. The file is written once, after every invoice has been
                        ' processed, and the listed invoices are marked S after that.
                        SentInvoices.Add(InvoiceID)

                        ' Reset so the next invoice's trailer starts from zero. PartnerGroup and
                        ' PONumber are not reset because every row overwrites them.
                        Qty = 0
                        ShipQtyTotal = 0
                        Total = 0
                        Freight = 0
                        Misc = 0
                        Tax = 0
                        MinOrderFee = 0
                        CCFee = 0
                        Surcharge = 0
                        MaterialSurcharge = 0
                    End If

                    'Invoice General
                    SACLine += "PAR" & Delimiter & dr1("PartnerGroup") & Delimiter & TransactionSet & Delimiter & TransactionSet & "~" & vbCrLf

                    ' PAR and this HDR record open the invoice. The HDR record spans the
                    ' statements down to the freight code and ends where the terminator is added.
                    ' Dates are formatted yyyyMMdd.
                    SACLine += "HDR" & Delimiter & dr1("PartnerGroup") & Delimiter & dr1("PONumber") & Delimiter & dr1("PODate") & Delimiter & dr1("InvoiceID") & Delimiter & Format(dr1("InvoiceDate"), "yyyyMMdd") & Delimiter & "DI" & Delimiter
                    ' The discount date is the invoice date plus TermDiscountDays, so an invoice
                    ' dated the 1st with 10 days gives the 11th. The due date comes straight from
                    ' the row. The doubled delimiter leaves one field empty.
                    SACLine += dr1("VendorNumber") & Delimiter & "01" & Delimiter & dr1("TermDiscount") & Delimiter & Format(DateAdd(DateInterval.Day, dr1("TermDiscountDays"), dr1("InvoiceDate")), "yyyyMMdd") & Delimiter & dr1("TermDiscountDays") & Delimiter & Format(dr1("DueDate"), "yyyyMMdd") & Delimiter & dr1("TermDueDays") & Delimiter & Delimiter & dr1("TermsName") & Delimiter

                    ' The invoice date also fills the ship-date field here, followed by two empty
                    ' fields and the shipment ID.
                    SACLine += dr1("SCAC") & Delimiter & dr1("ShipMethod") & Delimiter & Format(dr1("InvoiceDate"), "yyyyMMdd") & Delimiter & Delimiter & Delimiter & dr1("ShipmentID") & Delimiter
                    ' The freight payment code: Collect gives CC and Prepaid gives PP. Otherwise
                    ' one partner group named in the code gets CC, and every other order gets TP.
                    If dr1("FreightBilling") = "Collect" Then
                        SACLine &= "CC" & Delimiter
                    ElseIf dr1("FreightBilling") = "Prepaid" Then
                        SACLine &= "PP" & Delimiter
                    ElseIf dr1("PartnerGroup").ToString() = "FFI_BIGLOTS" Then
                        SACLine &= "CC" & Delimiter
                    Else
                        SACLine &= "TP" & Delimiter
                    End If
                    SACLine &= Delimiter & "~" & vbCrLf

                    ' The ship-to party combines the customer name, matched by partner group and
                    ' address code, with the order's own ship-to name and address; the country is
                    ' always USA.
                    SACLine += "ADD" & Delimiter & dr1("PartnerGroup") & Delimiter & dr1("PONumber") & Delimiter & "SHIPTO" & Delimiter & dr1("CustomerName") & Delimiter & dr1("AddressCode") & Delimiter & Delimiter & dr1("ShipTo") & Delimiter & dr1("ShipToAddress1") & Delimiter & dr1("ShipToCity") & Delimiter & dr1("ShipToState") & Delimiter & dr1("ShipToZip") & Delimiter & "USA" & Delimiter & Delimiter & Delimiter & Delimiter & "~" & vbCrLf

                    ' The remit-to party is constant text, identical on every invoice and not read
                    ' from the query.
                    SACLine += "ADD" & Delimiter & dr1("PartnerGroup") & Delimiter & dr1("PONumber") & Delimiter & "REMITTO" & Delimiter & "Contoso Home Goods" & Delimiter & "" & Delimiter & Delimiter & "PO Box 1000" & Delimiter & "" & Delimiter & "Anytown" & Delimiter & "TX" & Delimiter & "75000-0000" & Delimiter & "USA" & Delimiter & "AR" & Delimiter & "555-010-0100" & Delimiter & "555-010-0101" & Delimiter & "ar@contosohome.example" & "~" & vbCrLf

                    ' A fixed compliance note is added once per invoice as an HTX record.
                    SACLine += "HTX" & Delimiter & dr1("PartnerGroup") & Delimiter & dr1("PONumber") & Delimiter & "TSCA Title VI compliant and Calif 93120 compliant for Formaldehyde Phase II" & "~" & vbCrLf

                End If

                'Invoice Detail
                SACLine += "DET" & Delimiter & dr1("PartnerGroup") & Delimiter & dr1("PONumber") & Delimiter & dr1("POLineNumber") & Delimiter & dr1("Qty") & Delimiter & GetValue(dr1("ShipQty")) & Delimiter & dr1("PriceEach") & Delimiter & dr1("ConsumerPartNumber") & Delimiter & dr1("ItemName") & Delimiter & dr1("VendorPartNumber") & Delimiter & dr1("UPCNumber") & Delimiter & Format(dr1("InvoiceDate"), "yyyyMMdd") & Delimiter & Delimiter & "~" & vbCrLf

                ' This runs on every row, after the DET record above. The description joins the
                ' three fabric and misc names with single spaces, so an empty name leaves a double
                ' space.
                SACLine += "DES" & Delimiter & dr1("PartnerGroup") & Delimiter & dr1("PONumber") & Delimiter & dr1("BodyFabric") & " " & dr1("PillowFabric") & " " & dr1("Misc") & "~" & vbCrLf

                'DFX
                cm3.Parameters("@HDRID").Value = dr1("HDRID")
                ' The flex-field lookup is keyed on the chosen EDI_HDR and the order row. Each
                ' EDI_DFX match becomes one DFX record placed under this PO line, and no match
                ' writes nothing.
                cm3.Parameters("@OrderRow").Value = dr1("OrderRow")
                dr2 = cm3.ExecuteReader
                Do While dr2.Read
                    SACLine += "DFX" & Delimiter & dr1("PartnerGroup") & Delimiter & dr1("PONumber") & Delimiter & dr1("POLineNumber") & Delimiter & dr2("Label") & Delimiter & dr2("FlexValue") & "~" & vbCrLf
                Loop
                ' dr2 has to be closed here before cm3 runs again for the next row or cm2 runs
                ' after the file is written, both on DBConn2.
                dr2.Close()

                ' These carry forward for the trailer. The charges and total are invoice-level
                ' columns repeated on every row, so each row overwrites them and the last row's
                ' values are written.
                PartnerGroup = dr1("PartnerGroup").ToString()
                PONumber = dr1("PONumber").ToString()
                ' Qty counts detail rows, not units. Three rows shipping 2, 1 and 4 give Qty 3 and
                ' ShipQtyTotal 7.
                Qty = Qty + 1
                ShipQtyTotal = ShipQtyTotal + GetValue(dr1("ShipQty"))
                Total = GetValue(dr1("Total"))
                Freight = GetValue(dr1("Freight"))
                ' Negated so the miscellaneous amount is written as an allowance: 25 in the
                ' invoice becomes -25 in its SAC record.
                Misc = GetValue(dr1("Miscellaneous")) * -1
                Tax = GetValue(dr1("Tax"))
                MinOrderFee = GetValue(dr1("MinOrderFee"))
                CCFee = GetValue(dr1("CCFee"))
                Surcharge = GetValue(dr1("Surcharge"))
                MaterialSurcharge = GetValue(dr1("MaterialSurcharge"))

                ' Kept for the break test on the next row and as the ID listed at that invoice's
                ' break.
                InvoiceID = dr1("InvoiceID")
            Loop
            ' Closing dr1 frees DBConn before the file is written and the updates run.
            dr1.Close()

            ' The loop only closes an invoice when the next one starts, so the last invoice's
            ' trailer is written here with the same rules as the break block; change both blocks
            ' together. With no rows, InvoiceID is still 0 and nothing is added.
            If InvoiceID <> 0 Then
                If Freight > 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "D240" & Delimiter & Freight & Delimiter & "FREIGHT~" & vbCrLf
                ElseIf Freight < 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "D240" & Delimiter & Freight & Delimiter & "FREIGHT~" & vbCrLf
                End If
                If Not Misc = 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "C310" & Delimiter & Misc & Delimiter & "Misc~" & vbCrLf
                End If
                If Tax > 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "H850" & Delimiter & Tax & Delimiter & "Tax~" & vbCrLf
                ElseIf Tax < 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "H850" & Delimiter & Tax & Delimiter & "Tax~" & vbCrLf
                End If
                If MinOrderFee > 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "E063" & Delimiter & MinOrderFee & Delimiter & "Min Order Fee~" & vbCrLf
                ElseIf MinOrderFee < 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "E063" & Delimiter & MinOrderFee & Delimiter & "Min Order Fee~" & vbCrLf
                End If
                If CCFee > 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "E063" & Delimiter & CCFee & Delimiter & "CC Fee~" & vbCrLf
                ElseIf CCFee < 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "E063" & Delimiter & CCFee & Delimiter & "CC Fee~" & vbCrLf
                End If
                If Surcharge > 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "D270" & Delimiter & Surcharge & Delimiter & "Surcharge~" & vbCrLf
                ElseIf Surcharge < 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "D270" & Delimiter & Surcharge & Delimiter & "Surcharge~" & vbCrLf
                End If
                If MaterialSurcharge > 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "C" & Delimiter & "C030" & Delimiter & MaterialSurcharge & Delimiter & "Surcharge~" & vbCrLf
                ElseIf MaterialSurcharge < 0 Then
                    SACLine = SACLine & "SAC" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & "A" & Delimiter & "C030" & Delimiter & MaterialSurcharge & Delimiter & "Surcharge~" & vbCrLf
                End If

                SACLine = SACLine & "SUM" & Delimiter & PartnerGroup & Delimiter & PONumber & Delimiter & Total & Delimiter & Qty & Delimiter & ShipQtyTotal & "~" & vbCrLf

                SentInvoices.Add(InvoiceID)

            End If

            ' SACLine is empty only when the query returned no rows; then no file is touched and
            ' no invoice is updated.
            If Not SACLine = "" Then
                ' UTF-8 without a byte order mark, so no marker bytes are written at the start of
                ' a new file.
                Dim encoding As New System.Text.UTF8Encoding(False)
                ' Path.Combine adds a path separator between the folder and the name when needed.
                ' The file is opened for append, so each run adds to the existing 810data.txt.
                Using sw As New System.IO.StreamWriter(System.IO.Path.Combine(txtEDIAckFolder.Text, "810data.txt"), True, encoding)
                    sw.Write(SACLine)
                End Using
                ' Each invoice written to the file is set to S, which takes it out of the next
                ' run's P selection. If the write throws, the catch skips these updates, the
                ' invoices stay P, and the next run exports them again.
                For Each SentID As Long In SentInvoices
                    cm2.Parameters("@InvoiceID").Value = SentID
                    cm2.Parameters("@EDI_Invoice_Code").Value = "S"
                    cm2.ExecuteNonQuery()
                Next
            End If

        Catch ex As Exception
            ' Errors are only shown to the user. If an update fails partway, the invoices updated
            ' before it stay S and the rest stay P.
            MessageBox.Show(ex.ToString)
        Finally
            ' Both connections are closed whether the run finished or failed.
            CloseDBConnection()
            CloseDBConnection2()
        End Try

    End Sub
End Class
