Imports System.Data.SqlClient

Partial Public Class ShipLoadBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reissues every shipment and invoice on the load from the form's current values, then
    ''' prints one master BOL listing all the shipments.
    ''' </summary>
    Private Sub btnUpdateShipmentInvoice_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdateShipmentInvoice.Click
        ' SQL holds whichever statement is being built. The shipment update depends on it still
        ' holding the UPDATE batch after Cmd2's command text is briefly swapped for the location
        ' lookup.
        Dim SQL As String = ""
        ' Cmd carries the load-level parameters and the outer order reader. Cmd2 carries the
        ' shipment, item and invoice statements, and Cmd3 the per-order load item reader.
        Dim Cmd As New SqlCommand
        Dim Cmd2 As New SqlCommand
        Dim Cmd3 As New SqlCommand
        Dim Reader As SqlDataReader
        Dim Reader2 As SqlDataReader
        ' ShipmentID and InvoiceID hold the rows found for the current order. After the loop,
        ' ShipmentID still holds the last order's shipment, and that becomes the master BOL
        ' number.
        Dim ShipmentID As Int64 = 0
        Dim InvoiceID As Int64 = 0
        Dim Revision As Int64 = 0
        Dim ShipmentList As String = ""
        ' Holds the shipment's location as stored before this update, as text, so stock can be
        ' returned to the location it was first taken from.
        Dim OldLocationID As String = ""

        ' These totals are zeroed for each order and handed to CalcShipTotals. Their values are
        ' then copied into the shipment and invoice parameters.
        Dim Subtotal As Double = 0
        Dim Tax As Double = 0
        Dim Freight As Double = 0
        Dim Miscellaneous As Double = 0
        Dim MinOrderFee As Double = 0
        Dim CCFee As Double = 0
        Dim Surcharge As Double = 0
        Dim MaterialSurcharge As Double = 0
        Dim Total As Double = 0
        Dim Cubes As Double = 0
        Dim Weight As Double = 0
        Dim TotalCost As Double = 0
        Dim SMSeats As Double = 0

        ' VB's And evaluates both sides, so SaveLoad(False) runs even when the load ID is
        ' blank. The update goes ahead only when both conditions hold.
        If txtLoadID.Text <> "" And SaveLoad(False) Then
            Try
                ' Each command gets its own connection so Reader can stay open across the order
                ' loop while Cmd2 and Cmd3 run their own statements and readers. A SqlConnection
                ' without multiple active result sets allows only one open reader at a time.
                Cmd.Connection = MDI.DBConn
                Cmd2.Connection = MDI.DBConn2
                Cmd3.Connection = MDI.DBConn3

                ' All three connections are opened up front and closed together in the Finally
                ' block.
                OpenDBConnection()
                OpenDBConnection2()
                OpenDBConnection3()

                '////////////////////
                'PARAMETERS
                '////////////////////
                'Load Parameters
                Cmd.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = GetValue(txtLoadID.Text)
                Cmd.Parameters.Add(New SqlParameter("@ActionBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER

                'Set Cursor
                Windows.Forms.Cursor.Current = Cursors.WaitCursor

                '////////////////////
                'LOAD
                '////////////////////
                'Get Revision
                SQL = "Select ISNULL(MAX(Revision),-1) FROM LoadCompleteLog WHERE LoadID=@LoadID"
                Cmd.CommandText = SQL
                ' The next revision is MAX(Revision) plus one, or 0 when the load has no log rows;
                ' for example, logged revisions 0, 1 and 2 give 3. This same value is written to
                ' the log and stamped on every shipment and invoice below.
                Revision = GetValue(Cmd.ExecuteScalar) + 1

                'Update load
                SQL = "INSERT INTO LoadCompleteLog (LoadID,Action,ActionDate,ActionBy,Revision) VALUES (@LoadID,'Update',GETDATE(),@ActionBy,@Revision);"
                ' @Revision is added to Cmd only after the MAX query, because its value comes from
                ' that query's result.
                Cmd.Parameters.Add(New SqlParameter("@Revision", SqlDbType.BigInt)).Value = Revision
                Cmd.CommandText = SQL
                ' One log row with Action 'Update' is written per click, before any shipment is
                ' touched.
                Cmd.ExecuteNonQuery()

                'Shipment Parameters
                Cmd2.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = GetValue(txtLoadID.Text)
                ' Cmd2's parameters are created once here, most with placeholder values. The order
                ' loop overwrites the per-order ones. Values never reassigned, such as ShipDate,
                ' Memo, TrailerNumber and Revision, carry the same form value into every order's
                ' shipment.
                Cmd2.Parameters.Add(New SqlParameter("@CustomerID", SqlDbType.BigInt)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
                ' With no ship-from location selected, SelectedItem is Nothing and reading its ID
                ' throws, so control jumps to the Catch.
                Cmd2.Parameters.Add(New SqlParameter("@LocationID", SqlDbType.BigInt)).Value = CType(cmbShipFromLocation.SelectedItem, ListItem).ID.ToString
                Cmd2.Parameters.Add(New SqlParameter("@ShipDate", SqlDbType.DateTime)).Value = dtShipDate.Value
                Cmd2.Parameters.Add(New SqlParameter("@Invoiced", SqlDbType.Bit)).Value = True
                ' The invoice date takes the ship date from the form, not today's date.
                Cmd2.Parameters.Add(New SqlParameter("@InvoiceDate", SqlDbType.DateTime)).Value = dtShipDate.Value
                Cmd2.Parameters.Add(New SqlParameter("@ShipMethod", SqlDbType.VarChar)).Value = cmbShipMethod.Text
                Cmd2.Parameters.Add(New SqlParameter("@FOB", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@TrackNumber", SqlDbType.VarChar)).Value = txtTrackNo.Text
                Cmd2.Parameters.Add(New SqlParameter("@ShipTo", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@ShipToAddress1", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@ShipToAddress2", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@ShipToCity", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@ShipToState", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@ShipToZip", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@BillTo", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@BillToAddress1", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@BillToAddress2", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@BillToCity", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@BillToState", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@BillToZip", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@Tax", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Freight", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Miscellaneous", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Subtotal", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Total", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Cubes", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Weight", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@TotalCost", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@MinOrderFee", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@CCFee", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@SMSeats", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@TrailerWeight", SqlDbType.Float)).Value = GetValue(txtTrailerWeight.Text)
                Cmd2.Parameters.Add(New SqlParameter("@Revision", SqlDbType.BigInt)).Value = Revision
                Cmd2.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
                Cmd2.Parameters.Add(New SqlParameter("@FinishedBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
                Cmd2.Parameters.Add(New SqlParameter("@Held", SqlDbType.Bit)).Value = False
                Cmd2.Parameters.Add(New SqlParameter("@TrailerNumber", SqlDbType.VarChar)).Value = txtTrailerNo.Text
                Cmd2.Parameters.Add(New SqlParameter("@SealNumber", SqlDbType.VarChar)).Value = txtSealNo.Text
                Cmd2.Parameters.Add(New SqlParameter("@Memo", SqlDbType.VarChar)).Value = txtMemo.Text
                Cmd2.Parameters.Add(New SqlParameter("@Notes", SqlDbType.VarChar)).Value = txtNotes.Text
                ' Starts at 0 and is set once per order from the shipment lookup. The item delete,
                ' the item inserts and the invoice update all read that value.
                Cmd2.Parameters.Add(New SqlParameter("@ShipmentID", SqlDbType.BigInt)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Row", SqlDbType.BigInt)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Qty", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@ItemID", SqlDbType.BigInt)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Size1ID", SqlDbType.BigInt)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@Size2ID", SqlDbType.BigInt)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@ColorID", SqlDbType.BigInt)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@ItemName", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@Size1", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@Size2", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@Color", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@CostExt", SqlDbType.Float)).Value = 0
                ' This value is only a starting point; each order recomputes DueDate from its own
                ' term before the invoice update.
                Cmd2.Parameters.Add(New SqlParameter("@DueDate", SqlDbType.DateTime)).Value = Now.Date
                Cmd2.Parameters.Add(New SqlParameter("@TermsName", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@TermDueDays", SqlDbType.Int)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@TermDiscountDays", SqlDbType.Int)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@TermDiscount", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@QBID", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@NeedsUpdated", SqlDbType.VarChar)).Value = ""
                Cmd2.Parameters.Add(New SqlParameter("@CITSent", SqlDbType.Bit)).Value = False
                Cmd2.Parameters.Add(New SqlParameter("@Surcharge", SqlDbType.Float)).Value = 0
                Cmd2.Parameters.Add(New SqlParameter("@MaterialSurcharge", SqlDbType.Float)).Value = 0

                'LoadItem Parameters
                Cmd3.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
                ' Cmd3 needs only these two parameters, and both are reset per order before the
                ' load item query.
                Cmd3.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = 0

                '////////////////////
                'LOAD ITEMS/SHIPMENTS
                '////////////////////
                'Get Load Items
                SQL = "SELECT DISTINCT LoadItems.OrderID,Customer.ID AS CustomerID,Orders.ShipTo,Orders.ShipToAddress1,Orders.ShipToAddress2,Orders.ShipToCity,Orders.ShipToState,Orders.ShipToZip,Orders.BillTo,Orders.BillToAddress1,Orders.BillToAddress2,Orders.BillToCity,Orders.BillToState,Orders.BillToZip,Term.Name AS TermName, Term.DueDays AS TermDueDays, Term.DiscountDays AS TermDiscountDays, Term.Discount AS TermDiscout"
                SQL &= " FROM LoadItems LEFT JOIN Orders On LoadItems.OrderID=Orders.ID LEFT JOIN Customer On Orders.CustomerID=Customer.ID LEFT JOIN Term ON Orders.TermsID=Term.ID"
                SQL &= " WHERE LoadItems.LoadID=@LoadID ORDER BY LoadItems.OrderID"
                Cmd.CommandText = SQL
                ' Reader stays open on DBConn until every order is processed, so no other
                ' statement can run on Cmd's connection inside the loop.
                Reader = Cmd.ExecuteReader
                Do While Reader.Read

                    '//////////////////////////////
                    'UPDATE SHIPMENT
                    '//////////////////////////////

                    'Recalculate shipment totals
                    Subtotal = 0
                    Tax = 0
                    Freight = 0
                    Miscellaneous = 0
                    MinOrderFee = 0
                    CCFee = 0
                    Surcharge = 0
                    MaterialSurcharge = 0
                    Total = 0
                    Cubes = 0
                    Weight = 0
                    TotalCost = 0
                    SMSeats = 0
                    ' Totals are worked out per order from the load ID text and the current row's
                    ' order ID.
                    CalcShipTotals(txtLoadID.Text, Reader("OrderID"), Subtotal, Tax, Freight, Miscellaneous, MinOrderFee, CCFee, Surcharge, MaterialSurcharge, Total, Cubes, Weight, TotalCost, SMSeats)

                    'Update Shipment
                    SQL = "UPDATE Shipment SET LocationID=@LocationID, ShipDate=@ShipDate, InvoiceDate=@InvoiceDate, ShipMethod=@ShipMethod, TrackNumber=@TrackNumber, Tax=@Tax, Freight=@Freight, Miscellaneous=@Miscellaneous, SubTotal=@SubTotal, Total=@Total, Memo=@Memo, Cubes=@Cubes, Weight=@Weight, TotalCost=@TotalCost, Revision=@Revision, TrailerNumber=@TrailerNumber, SealNumber=@SealNumber, MinOrderFee=@MinOrderFee, CCFee=@CCFee, TrailerWeight=@TrailerWeight, SMSeats=@SMSeats WHERE LoadID=@LoadID AND OrderID=@OrderID;SELECT TOP 1 ID FROM Shipment WHERE LoadID=@LoadID AND OrderID=@OrderID ORDER BY ID DESC;"
                    ' This batch runs the UPDATE and then a SELECT of the newest matching shipment
                    ' ID.
                    Cmd2.CommandText = SQL
                    ' Only the per-order values change here; LocationID, ShipDate and the other
                    ' form values were set once above.
                    Cmd2.Parameters("@OrderID").Value = Reader("OrderID")
                    Cmd2.Parameters("@Tax").Value = Tax
                    Cmd2.Parameters("@Freight").Value = Freight
                    Cmd2.Parameters("@Miscellaneous").Value = Miscellaneous
                    Cmd2.Parameters("@Subtotal").Value = Subtotal
                    Cmd2.Parameters("@Total").Value = Total
                    Cmd2.Parameters("@Cubes").Value = Cubes
                    Cmd2.Parameters("@Weight").Value = Weight
                    Cmd2.Parameters("@TotalCost").Value = TotalCost
                    Cmd2.Parameters("@MinOrderFee").Value = MinOrderFee
                    Cmd2.Parameters("@CCFee").Value = CCFee
                    Cmd2.Parameters("@SMSeats").Value = SMSeats
                    ' The stored LocationID has to be fetched before the UPDATE overwrites it. So
                    ' this lookup runs first on Cmd2, and the update batch is restored from SQL
                    ' afterwards.
                    Cmd2.CommandText = "SELECT TOP 1 LocationID FROM Shipment WHERE LoadID=@LoadID AND OrderID=@OrderID ORDER BY ID DESC"
                    ' Convert.ToString turns a missing row (Nothing) or a NULL location into an
                    ' empty string.
                    OldLocationID = Convert.ToString(Cmd2.ExecuteScalar)
                    Cmd2.CommandText = SQL
                    ' ExecuteScalar skips the UPDATE's row count and returns the first column of
                    ' the trailing SELECT, which is the newest shipment ID for this load and
                    ' order. If no shipment matches, it returns Nothing, which converts to 0.
                    ShipmentID = Cmd2.ExecuteScalar

                    'Add ShipmentIDs to Master BOL
                    If ShipmentList = "" Then
                        ' Builds a comma-separated list of shipment IDs, such as
                        ' "101,102,105", for the master BOL record and report.
                        ShipmentList = ShipmentID
                    Else
                        ShipmentList &= "," & ShipmentID
                    End If

                    'Reverse inventory for existing ShipmentItems
                    SQL = "SELECT * FROM ShipmentItems WHERE ShipmentID=@ShipmentID"
                    ' This reader runs on Cmd2's own connection, so it must be closed before Cmd2
                    ' runs anything else.
                    Cmd2.CommandText = SQL
                    Cmd2.Parameters("@ShipmentID").Value = ShipmentID
                    Reader2 = Cmd2.ExecuteReader
                    Do While Reader2.Read
                        ' Each stored Qty is negated, so a line of 5 returns 5 units to stock.
                        ' The location used is the shipment's LocationID as read before the
                        ' UPDATE above replaced it.
                        AdjustInventory(OldLocationID, ShipmentID, Reader2("ItemID"), Reader2("Size1ID"), Reader2("Size2ID"), Reader2("ColorID"), (GetValue(Reader2("Qty"))) * -1)
                    Loop
                    ' Closing here frees DBConn2 for the delete and the inserts that follow on
                    ' Cmd2.
                    Reader2.Close()

                    'Delete Shipment Items
                    SQL = "DELETE FROM ShipmentItems WHERE ShipmentID=@ShipmentID;"
                    ' The delete comes after the reversal loop because that loop reads the very
                    ' rows removed here. Running the delete first would skip the stock returns.
                    Cmd2.CommandText = SQL
                    Cmd2.ExecuteNonQuery()

                    '//////////////////////////////
                    'UPDATE SHIPMENT ITEMS
                    '//////////////////////////////

                    'Get Load Items for Order
                    SQL = "SELECT LoadItems.ID AS LoadItemID,OrderRow,LoadQty,StyleID,BodyFabricID,PillowFabricID,MiscID,OrderItems.ItemName,OrderItems.Size1,OrderItems.Size2,OrderItems.Color "
                    SQL &= " From LoadItems LEFT JOIN OrderItems ON LoadItems.OrderID=OrderItems.OrderID AND LoadItems.OrderRow=OrderItems.Row"
                    ' Rows with a null or zero LoadQty are skipped, so they get no shipment
                    ' line, no stock change and no serial update. The LEFT JOIN lets a load
                    ' row without a matching order row through with null names.
                    SQL &= " WHERE LoadItems.OrderID=@OrderID AND LoadItems.LoadID=@LoadID AND ISNULL(LoadQty,0)<>0  ORDER BY LoadItems.OrderRow"
                    ' Cmd3 runs this on DBConn3, so its reader can stay open while Cmd2 inserts
                    ' lines on DBConn2.
                    Cmd3.CommandText = SQL
                    Cmd3.Parameters("@OrderID").Value = Reader("OrderID")
                    ' The load ID text is converted to BigInt when the command runs.
                    Cmd3.Parameters("@LoadID").Value = txtLoadID.Text
                    Reader2 = Cmd3.ExecuteReader
                    ' The insert text is set once before the loop and reused for every load item;
                    ' only the parameter values change from row to row.
                    SQL = "INSERT INTO ShipmentItems (ShipmentID, OrderID, Row, Qty, ItemID, ItemName, CostExt, Size1, Size2, Color, Size1ID, Size2ID, ColorID)"
                    SQL &= " VALUES (@ShipmentID, @OrderID, @Row, @Qty, @ItemID, @ItemName, @CostExt, @Size1, @Size2, @Color, @Size1ID, @Size2ID, @ColorID);SELECT scope_identity();"
                    Cmd2.CommandText = SQL
                    Do While Reader2.Read
                        ' Load item columns map onto shipment item columns: OrderRow to Row,
                        ' LoadQty to Qty, StyleID to ItemID, BodyFabricID to Size1ID,
                        ' PillowFabricID to Size2ID and MiscID to ColorID.
                        Cmd2.Parameters("@Row").Value = GetValue(Reader2("OrderRow"))
                        Cmd2.Parameters("@Qty").Value = GetValue(Reader2("LoadQty"))
                        Cmd2.Parameters("@ItemID").Value = GetValue(Reader2("StyleID"))
                        Cmd2.Parameters("@Size1ID").Value = GetValue(Reader2("BodyFabricID"))
                        Cmd2.Parameters("@Size2ID").Value = GetValue(Reader2("PillowFabricID"))
                        Cmd2.Parameters("@ColorID").Value = GetValue(Reader2("MiscID"))
                        ' Names are passed exactly as read, so a DBNull from the join is sent as
                        ' NULL.
                        Cmd2.Parameters("@ItemName").Value = Reader2("ItemName")
                        Cmd2.Parameters("@Size1").Value = Reader2("Size1")
                        Cmd2.Parameters("@Size2").Value = Reader2("Size2")
                        Cmd2.Parameters("@Color").Value = Reader2("Color")
                        ' Each load item row inserts one shipment line under the current
                        ' ShipmentID.
                        Cmd2.ExecuteScalar()

                        ' Stock is applied with LoadQty as read, the opposite sign from the
                        ' reversal above, at the currently selected ship-from location. For
                        ' example, a line of 5 reversed at the old location is taken again as 5 at
                        ' the new one.
                        AdjustInventory(CType(cmbShipFromLocation.SelectedItem, ListItem).ID.ToString, ShipmentID, Reader2("StyleID"), Reader2("BodyFabricID"), Reader2("PillowFabricID"), Reader2("MiscID"), Reader2("LoadQty"))

                        ' Each load item is tied to this order's shipment by its load item ID and
                        ' the load ID text.
                        UpdateSNAsShipped(txtLoadID.Text, Reader2("LoadItemID"), ShipmentID)
                    Loop
                    ' Closing this reader frees DBConn3 for the next order's load item query.
                    Reader2.Close()

                    '//////////////////////////////
                    'UPDATE INVOICE
                    '//////////////////////////////

                    SQL = "UPDATE Invoice SET  InvoiceDate=@InvoiceDate, DueDate=@DueDate, Freight=@Freight, Miscellaneous=@Miscellaneous, Tax=@Tax, Subtotal=@Subtotal, Total=@Total, TermsName=@TermsName, TermDueDays=@TermDueDays, TermDiscountDays=@TermDiscountDays, TermDiscount=@TermDiscount,  TotalCost=@TotalCost, Revision=@Revision, NeedsUpdated=1, MinOrderFee=@MinOrderFee, CCFee=@CCFee, Surcharge=@Surcharge,MaterialSurcharge=@MaterialSurcharge WHERE ShipmentID=@ShipmentID AND OrderID=@OrderID AND LoadID=@LoadID; SELECT TOP 1 ID FROM Invoice WHERE ShipmentID=@ShipmentID AND OrderID=@OrderID AND LoadID=@LoadID ORDER BY ID DESC"
                    ' The invoice is matched on shipment, order and load together, and
                    ' NeedsUpdated is set to 1 directly in the SQL. The trailing SELECT makes
                    ' ExecuteScalar return the newest matching invoice ID, or Nothing (0) when
                    ' none matches.
                    Cmd2.CommandText = SQL
                    ' DueDate is the ship date plus the term's due days; a term with 30 due days
                    ' puts it 30 days after the date in dtShipDate.
                    Cmd2.Parameters("@DueDate").Value = DateAdd(DateInterval.Day, GetValue(Reader("TermDueDays")), dtShipDate.Value)
                    ' These term values come straight from the LEFT JOIN and are written as
                    ' NULL when the order has no terms.
                    Cmd2.Parameters("@TermsName").Value = Reader("TermName")
                    Cmd2.Parameters("@TermDueDays").Value = Reader("TermDueDays")
                    Cmd2.Parameters("@TermDiscountDays").Value = Reader("TermDiscountDays")
                    Cmd2.Parameters("@TermDiscount").Value = Reader("TermDiscout")
                    ' Surcharge and MaterialSurcharge are written only to the invoice; the
                    ' shipment UPDATE above does not set them.
                    Cmd2.Parameters("@Surcharge").Value = Surcharge
                    Cmd2.Parameters("@MaterialSurcharge").Value = MaterialSurcharge
                    ' InvoiceID selects the invoice printed below.
                    InvoiceID = Cmd2.ExecuteScalar

                    'PRINT PACKING SLIP
                    Dim EmailShipment As New ReportProcessQueue
                    ' Each order prints three reports in turn: packing slip, BOL, then invoice.
                    ' Each is built by setters on its own ReportProcessQueue and sent with
                    ' ProcessReport. The first two are keyed by shipment ID and the invoice by
                    ' invoice ID.
                    EmailShipment.SetReport_Name("PackingSlipReportPrint")
                    EmailShipment.SetReport_Setup(MDI.TimeSystemReportingSetup)
                    EmailShipment.SetReport_CurrentUser(MDI.CURRENTUSER)
                    EmailShipment.SetReport_ShipmentID(ShipmentID)
                    EmailShipment.SetReport_ReportFooter(MDI.PackingSlipReportFooter)
                    ' Two copies of each packing slip are printed.
                    EmailShipment.SetReport_PrintQty(2)
                    EmailShipment.SetReport_Preview(False)
                    EmailShipment.SetReport_ReturnObjectType(0)
                    EmailShipment.ProcessReport()

                    'PRINT BOL
                    Dim ShipmentBOL As New ReportProcessQueue
                    ShipmentBOL.SetReport_Name("BOLReportPrint")
                    ShipmentBOL.SetReport_Setup(MDI.TimeSystemReportingSetup)
                    ShipmentBOL.SetReport_CurrentUser(MDI.CURRENTUSER)
                    ShipmentBOL.SetReport_ShipmentID(ShipmentID)
                    ' The per-shipment BOL shows the invoice total; the master BOL printed after
                    ' the loop does not.
                    ShipmentBOL.SetReport_ShowInvoiceTotal(True)
                    ShipmentBOL.SetReport_Preview(False)
                    ShipmentBOL.SetReport_ReturnObjectType(0)
                    ShipmentBOL.ProcessReport()

                    'PRINT INVOICE
                    Dim PrintInvoice As New ReportProcessQueue
                    PrintInvoice.SetReport_Name("InvoiceReportPrint")
                    PrintInvoice.SetReport_Setup(MDI.TimeSystemReportingSetup)
                    PrintInvoice.SetReport_CurrentUser(MDI.CURRENTUSER)
                    PrintInvoice.SetReport_InvoiceID(InvoiceID)
                    PrintInvoice.SetReport_ReportFooter(MDI.InvoiceReportFooter)
                    PrintInvoice.SetReport_Preview(False)
                    PrintInvoice.SetReport_ReturnObjectType(0)
                    PrintInvoice.ProcessReport()

                    'Update Order Details
                    UpdateOrderDetails(Reader("OrderID"), dtShipDate.Value)
                Loop
                ' Reader is closed only once every order has been handled.
                Reader.Close()

                '////////////////////
                'MASTER BOL
                '////////////////////
                'MASTERBOL - Save ShipmentList to MasterBOL
                If ShipmentList <> "" Then
                    'Save to table
                    SQL = "INSERT INTO MasterBOL (MasterBOL, BOLList, MasterBOLDate) VALUES (@MasterBOL,@BOLList, GETDATE())"
                    ' The master BOL number is the ID of the last shipment handled. Because of
                    ' ORDER BY OrderID, that shipment belongs to the load's highest order ID; a
                    ' list of "101,102,105" gives 105. These two parameters are added to the
                    ' reused Cmd2 collection only here, once, after the loop.
                    Cmd2.Parameters.Add(New SqlParameter("@MasterBOL", SqlDbType.BigInt)).Value = ShipmentID
                    Cmd2.Parameters.Add(New SqlParameter("@BOLList", SqlDbType.VarChar)).Value = ShipmentList
                    Cmd2.CommandText = SQL
                    Cmd2.ExecuteNonQuery()

                    'MASTERBOL - Print Master BOL
                    Dim PrintMasterBOL As New ReportProcessQueue
                    PrintMasterBOL.SetReport_Name("BOLReportPrint")
                    PrintMasterBOL.SetReport_Setup(MDI.TimeSystemReportingSetup)
                    PrintMasterBOL.SetReport_CurrentUser(MDI.CURRENTUSER)
                    ' Here the shipment ID setter receives the whole comma-separated list rather
                    ' than a single ID.
                    PrintMasterBOL.SetReport_ShipmentID(ShipmentList)
                    PrintMasterBOL.SetReport_ShowInvoiceTotal(False)
                    PrintMasterBOL.SetReport_Preview(False)
                    PrintMasterBOL.SetReport_ReturnObjectType(0)
                    PrintMasterBOL.ProcessReport()
                End If

                'Reset cursor
                Windows.Forms.Cursor.Current = Cursors.Default
            Catch ex As Exception
                ' No transaction wraps these steps, so log rows, shipment and invoice changes,
                ' stock adjustments and prints done before an error stay in place.
                MessageBox.Show(ex.ToString)
            Finally
                ' All three connections close whether or not an error occurred.
                CloseDBConnection()
                CloseDBConnection2()
                CloseDBConnection3()
            End Try
        End If

    End Sub

    Private Sub cmbShipMethod_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbShipMethod.SelectedIndexChanged
        ' A change of ship method marks the load unsaved, except while LoadingOrder is set, so
        ' changes made during that time are not flagged.
        If Not LoadingOrder Then NotSaved = True
    End Sub
End Class
