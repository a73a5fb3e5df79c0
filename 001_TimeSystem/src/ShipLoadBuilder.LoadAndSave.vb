Partial Public Class ShipLoadBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens: it fills the lookup lists, builds the appointment time list
    ''' and sets default dates. A database error is shown and skipped, and the time list and dates
    ''' are still set.
    ''' </summary>
    Private Sub ShipLoadBuilder_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim Sqlcmd As New SqlCommand
        Dim DR As SqlDataReader
        Dim ApptTime As Date

        Me.Left = 0
        Me.Top = 0

        ' Filling the lists raises their change events; they must not mark the load as changed.
        LoadingOrder = True
        Try
            ' One command is reused for each list; each reader is closed before the next
            ' ExecuteReader, since a SqlConnection holds one open reader at a time unless MARS is
            ' enabled.
            Sqlcmd.Connection = MDI.DBConn

            OpenDBConnection()

            'Ship From Locations
            cmbShipFromLocation.Items.Clear()
            Sqlcmd.CommandText = "SELECT ID,Name FROM Location ORDER BY Name"
            DR = Sqlcmd.ExecuteReader
            While DR.Read
                ' ListItem keeps the ID with the name shown; SelectedID reads that ID back when
                ' the load is saved.
                cmbShipFromLocation.Items.Add(New ListItem(DR("ID"), DR("Name")))
            End While
            DR.Close()
            ' The update reads the selected location's ID, so one is always selected.
            If cmbShipFromLocation.Items.Count > 0 Then cmbShipFromLocation.SelectedIndex = 0

            'Plants
            cmbPlant.Items.Clear()
            cmbPlantSearch.Items.Clear()
            Sqlcmd.CommandText = "SELECT ID,Name FROM Plants ORDER BY Name"
            DR = Sqlcmd.ExecuteReader
            While DR.Read
                cmbPlant.Items.Add(New ListItem(DR("ID"), DR("Name")))
                ' cmbPlantSearch gets its own ListItem objects with the same IDs and names.
                cmbPlantSearch.Items.Add(New ListItem(DR("ID"), DR("Name")))
            End While
            DR.Close()

            'Ship Methods - stored by name
            cmbShipMethod.Items.Clear()
            Sqlcmd.CommandText = "SELECT Name FROM ShipMethod ORDER BY Name"
            DR = Sqlcmd.ExecuteReader
            While DR.Read
                ' Plain strings, not ListItems: SaveLoad writes cmbShipMethod.Text, so
                ' Loads.ShipMethod holds the name.
                cmbShipMethod.Items.Add(DR("Name"))
            End While
            DR.Close()

            'Warehouse Zones
            cmbWarehouseZone.Items.Clear()
            Sqlcmd.CommandText = "SELECT ID,Name FROM WarehouseZone ORDER BY Name"
            DR = Sqlcmd.ExecuteReader
            While DR.Read
                cmbWarehouseZone.Items.Add(New ListItem(DR("ID"), DR("Name")))
            End While
            DR.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try

        'Appointment times, every half hour
        cmbApptTime.Items.Clear()
        ' Starts at today's midnight and adds 30 minutes until tomorrow's midnight, giving 48
        ' entries from "12:00 AM" to "11:30 PM"; only the time of day is used.
        ApptTime = Today
        Do While ApptTime < Today.AddDays(1)
            ' Text in this "h:mm tt" form is what SaveLoad stores in Loads.ApptTime and what
            ' LoadItem puts back into cmbApptTime.Text.
            cmbApptTime.Items.Add(ApptTime.ToString("h:mm tt"))
            ApptTime = ApptTime.AddMinutes(30)
        Loop

        'Default dates
        dtLoadDate.Value = Today
        dtShipDate.Value = Today
        dtAppDate.Value = Today
        dtSchedStart.Value = Today
        dtSchedEnd.Value = Today
        ' The order date range opens one month back; for 31 March the start is the last day of
        ' February, because AddMonths clamps to the month's length.
        dtOrderStart.Value = Today.AddMonths(-1)
        dtOrderEnd.Value = Today

        ' Reached even after a database error, since the Catch does not rethrow; clearing NotSaved
        ' means a fresh form closes without the save prompt.
        LoadingOrder = False
        NotSaved = False
    End Sub

    Private Sub ShipLoadBuilder_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Prompts only when NotSaved is set; answering No falls through, and the form closes with
        ' the changes dropped.
        If NotSaved Then
            Dim Answer As DialogResult = MessageBox.Show("The load has changes that have not been saved. Do you want to save them?", "Save Load", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If Answer = Windows.Forms.DialogResult.Yes Then
                ' A save that fails keeps the form open.
                If Not SaveLoad(True) Then e.Cancel = True
            ElseIf Answer = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' The return value is ignored: a failed save has already shown its error inside SaveLoad
        ' and leaves NotSaved set.
        SaveLoad(True)
    End Sub

    ' Closing asks about unsaved changes in FormClosing.
    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the load sheet of the load shown, with its serial numbers from Print LS w/SN, straight
    ''' to the printer. Print Labels scans the sheet's load barcode.
    ''' </summary>
    Private Sub btnPrintLoadSheet_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintLoadSheet.Click, btnPrintLSWithSN.Click
        ' A new load has no ID until its first save, so nothing is printed before then.
        If txtLoadID.Text <> "" Then
            Dim PrintLoadSheet As New ReportProcessQueue
            ' One handler serves both buttons; sender decides which of the two Reporting functions
            ' runs.
            PrintLoadSheet.SetReport_Name(If(sender Is btnPrintLSWithSN, "LoadSheetWithSNReportPrint", "LoadSheetReportPrint"))
            PrintLoadSheet.SetReport_Setup(MDI.TimeSystemReportingSetup)
            PrintLoadSheet.SetReport_CurrentUser(MDI.CURRENTUSER)
            PrintLoadSheet.SetReport_LoadID(txtLoadID.Text)
            PrintLoadSheet.SetReport_Preview(False)
            PrintLoadSheet.SetReport_ReturnObjectType(0)
            PrintLoadSheet.ProcessReport()
        End If
    End Sub

    ''' <summary>
    ''' Fills the form with load ID from Loads and its lines from LoadItems. Update Shipment/Invoice
    ''' is shown and enabled only when the load already has shipments.
    ''' </summary>
    Public Sub LoadItem(ByVal ID As String)
        ' Totals are accumulated as Double from the returned rows rather than read from the Loads
        ' row.
        Dim Sqlcmd As New SqlCommand
        Dim ShipmentCount As Long = 0
        Dim TotalPieces As Double = 0
        Dim TotalCubes As Double = 0
        Dim TotalWeight As Double = 0
        Dim TotalSeats As Double = 0

        ' Set so the field changes below do not count as edits; the Finally clears it and NotSaved
        ' even when a query fails.
        LoadingOrder = True
        Try
            Sqlcmd.Connection = MDI.DBConn

            OpenDBConnection()

            'Load Info
            Sqlcmd.CommandText = "SELECT * FROM Loads WHERE ID=@ID"
            ' The ID text is converted to BigInt when the command runs; the parameter stays on the
            ' command, so the items and shipment-count queries below reuse @ID.
            Sqlcmd.Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt)).Value = ID

            Dim DR1 As SqlDataReader = Sqlcmd.ExecuteReader
            ' When no Loads row has this ID, the fields keep their previous values while the grid
            ' and totals below are still rebuilt for that ID.
            If DR1.Read Then
                txtLoadID.Text = DR1("ID")
                ' A NULL date leaves the picker at its current value, which is today after the
                ' form's Load handler, or the previous load's date.
                If Not IsDBNull(DR1("LoadDate")) Then dtLoadDate.Value = DR1("LoadDate")
                If Not IsDBNull(DR1("ShipDate")) Then dtShipDate.Value = DR1("ShipDate")
                If Not IsDBNull(DR1("ApptDate")) Then dtAppDate.Value = DR1("ApptDate")
                cmbApptTime.Text = DBText(DR1("ApptTime"))
                ' NULL is checked first so that CBool only sees a value; NULL or False selects
                ' Collect.
                If DBText(DR1("PrePaid")) <> "" AndAlso CBool(DR1("PrePaid")) Then
                    optPrepaid.Checked = True
                Else
                    optCollect.Checked = True
                End If
                cmbShipMethod.Text = DBText(DR1("ShipMethod"))
                LoadItemInCombo(cmbPlant, DR1("PlantID"), True)
                LoadItemInCombo(cmbShipFromLocation, DR1("LocationID"), True)
                txtWarehouseLocation.Text = DBText(DR1("WarehouseLocation"))
                txtEDIASNCode.Text = DBText(DR1("EDIASNCode"))
                txtTrailerNo.Text = DBText(DR1("TrailerNumber"))
                txtTrackNo.Text = DBText(DR1("TrackNumber"))
                txtSealNo.Text = DBText(DR1("SealNumber"))
                txtTrailerWeight.Text = DBText(DR1("TrailerWeight"))
                txtMemo.Text = DBText(DR1("Memo"))
                txtNotes.Text = DBText(DR1("Notes"))
                ' Shows user and date as "name - date"; with NULLs the box reads just " - ".
                txtEnteredBy.Text = DBText(DR1("EnteredBy")) & " - " & DBText(DR1("EnteredDate"))
                txtEditedBy.Text = DBText(DR1("EditedBy")) & " - " & DBText(DR1("EditedDate"))
            End If
            DR1.Close()

            'Load Details
            dgLoad.Rows.Clear()
            ' The 13 columns match the 13 values of each Rows.Add below, in the same order; column
            ' 0 holds the LoadItems ID.
            dgLoad.ColumnCount = 13
            dgLoad.AllowUserToDeleteRows = False
            dgLoad.AllowUserToOrderColumns = False
            dgLoad.AllowUserToAddRows = False
            dgLoad.Columns(0).HeaderText = "Load Item ID"
            dgLoad.Columns(1).HeaderText = "Stop"
            dgLoad.Columns(2).HeaderText = "Order ID"
            dgLoad.Columns(3).HeaderText = "Row"
            dgLoad.Columns(4).HeaderText = "Customer"
            dgLoad.Columns(5).HeaderText = "Item"
            dgLoad.Columns(6).HeaderText = "Size1"
            dgLoad.Columns(7).HeaderText = "Size2"
            dgLoad.Columns(8).HeaderText = "Color"
            dgLoad.Columns(9).HeaderText = "Load Qty"
            dgLoad.Columns(10).HeaderText = "Cubes"
            dgLoad.Columns(11).HeaderText = "Weight"
            dgLoad.Columns(12).HeaderText = "Seats"
            ' Not sortable and read-only, so the grid keeps the query's stop, order and row order.
            For Each Col As DataGridViewColumn In dgLoad.Columns
                Col.SortMode = DataGridViewColumnSortMode.NotSortable
                Col.ReadOnly = True
            Next

            ' LEFT JOINs keep load lines with no matching order line, order or customer; ISNULL
            ' turns their missing per-unit values into 0. Example: LoadQty 10 with CubesEach 2.5
            ' gives Cubes 25.
            Sqlcmd.CommandText = "SELECT LoadItems.ID AS LoadItemID,LoadItems.StopNumber,LoadItems.OrderID,LoadItems.OrderRow,Customer.Name AS CustomerName,OrderItems.ItemName,OrderItems.Size1,OrderItems.Size2,OrderItems.Color,ISNULL(LoadItems.LoadQty,0) AS LoadQty," &
                "ISNULL(LoadItems.LoadQty,0)*ISNULL(OrderItems.CubesEach,0) AS Cubes,ISNULL(LoadItems.LoadQty,0)*ISNULL(OrderItems.WeightEach,0) AS Weight,ISNULL(LoadItems.LoadQty,0)*ISNULL(OrderItems.SeatsEach,0) AS Seats" &
                " FROM LoadItems LEFT JOIN OrderItems ON LoadItems.OrderID=OrderItems.OrderID AND LoadItems.OrderRow=OrderItems.Row LEFT JOIN Orders ON LoadItems.OrderID=Orders.ID LEFT JOIN Customer ON Orders.CustomerID=Customer.ID" &
                " WHERE LoadItems.LoadID=@ID ORDER BY LoadItems.StopNumber,LoadItems.OrderID,LoadItems.OrderRow"
            Dim DR2 As SqlDataReader = Sqlcmd.ExecuteReader
            While DR2.Read
                dgLoad.Rows.Add(DR2("LoadItemID"), DBText(DR2("StopNumber")), DR2("OrderID"), DR2("OrderRow"), DBText(DR2("CustomerName")), DBText(DR2("ItemName")), DBText(DR2("Size1")), DBText(DR2("Size2")), DBText(DR2("Color")), DR2("LoadQty"), DR2("Cubes"), DR2("Weight"), DR2("Seats"))
                ' Running totals over all rows, e.g. two lines of 25 and 12 cubes give
                ' txtTotalCubes 37.
                TotalPieces += GetValue(DR2("LoadQty"))
                TotalCubes += GetValue(DR2("Cubes"))
                TotalWeight += GetValue(DR2("Weight"))
                TotalSeats += GetValue(DR2("Seats"))
            End While
            DR2.Close()

            ' Written as text; SaveLoad reads these boxes back into TotalCubes, TotalWeight and
            ' TotalPieces, while TotalSeats is not saved.
            txtTotalPieces.Text = TotalPieces
            txtTotalCubes.Text = TotalCubes
            txtTotalWeight.Text = TotalWeight
            txtTotalSeats.Text = TotalSeats

            'Shipments already made from this load
            Sqlcmd.CommandText = "SELECT COUNT(ID) FROM Shipment WHERE LoadID=@ID"
            ' Counts Shipment rows whose LoadID matches, through the same @ID parameter.
            ShipmentCount = GetValue(Sqlcmd.ExecuteScalar)
            btnUpdateShipmentInvoice.Visible = (ShipmentCount > 0)
            btnUpdateShipmentInvoice.Enabled = (ShipmentCount > 0)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
            ' Runs even after an error, so the form is left neither in loading mode nor flagged as
            ' changed.
            LoadingOrder = False
            NotSaved = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes the form's load fields to Loads: an update when the form shows a load ID, otherwise an
    ''' insert whose new ID goes into txtLoadID. ShowMessage tells the user when the save is done.
    ''' Returns True when the load was saved.
    ''' </summary>
    Private Function SaveLoad(ByVal ShowMessage As Boolean) As Boolean
        ' Uses DBConn4 rather than DBConn, and opens and closes it around the save.
        Dim SqlCmd As New SqlCommand
        Dim Saved As Boolean = False

        Try
            SqlCmd.Connection = MDI.DBConn4

            OpenDBConnection4()

            ' The ID box decides between insert and update; it is empty for a new load and filled
            ' by LoadItem or by an earlier insert here.
            If txtLoadID.Text <> "" Then
                SqlCmd.CommandText = "UPDATE Loads SET LoadDate=@LoadDate,ShipDate=@ShipDate,ApptDate=@ApptDate,ApptTime=@ApptTime,PrePaid=@PrePaid,ShipMethod=@ShipMethod,PlantID=@PlantID,LocationID=@LocationID,WarehouseLocation=@WarehouseLocation,EDIASNCode=@EDIASNCode," &
                    "TrailerNumber=@TrailerNumber,TrackNumber=@TrackNumber,SealNumber=@SealNumber,TrailerWeight=@TrailerWeight,TotalCubes=@TotalCubes,TotalWeight=@TotalWeight,TotalPieces=@TotalPieces,Memo=@Memo,Notes=@Notes,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID"
                ' Only the update binds @ID; the insert lets the database assign the ID.
                SqlCmd.Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt)).Value = txtLoadID.Text
            Else
                ' The batch inserts the row and returns scope_identity(), the identity value made
                ' by this insert in this scope. EnteredBy and EditedBy both get the current user.
                SqlCmd.CommandText = "INSERT INTO Loads (LoadDate,ShipDate,ApptDate,ApptTime,PrePaid,ShipMethod,PlantID,LocationID,WarehouseLocation,EDIASNCode,TrailerNumber,TrackNumber,SealNumber,TrailerWeight,TotalCubes,TotalWeight,TotalPieces,Memo,Notes,EnteredDate,EnteredBy,EditedDate,EditedBy)" &
                    " VALUES(@LoadDate,@ShipDate,@ApptDate,@ApptTime,@PrePaid,@ShipMethod,@PlantID,@LocationID,@WarehouseLocation,@EDIASNCode,@TrailerNumber,@TrackNumber,@SealNumber,@TrailerWeight,@TotalCubes,@TotalWeight,@TotalPieces,@Memo,@Notes,GETDATE(),@EditedBy,GETDATE(),@EditedBy);SELECT scope_identity();"
            End If

            ' .Date drops the time part, so each date is stored at midnight.
            SqlCmd.Parameters.Add(New SqlParameter("@LoadDate", SqlDbType.DateTime)).Value = dtLoadDate.Value.Date
            SqlCmd.Parameters.Add(New SqlParameter("@ShipDate", SqlDbType.DateTime)).Value = dtShipDate.Value.Date
            SqlCmd.Parameters.Add(New SqlParameter("@ApptDate", SqlDbType.DateTime)).Value = dtAppDate.Value.Date
            SqlCmd.Parameters.Add(New SqlParameter("@ApptTime", SqlDbType.VarChar)).Value = cmbApptTime.Text
            SqlCmd.Parameters.Add(New SqlParameter("@PrePaid", SqlDbType.Bit)).Value = optPrepaid.Checked
            SqlCmd.Parameters.Add(New SqlParameter("@ShipMethod", SqlDbType.VarChar)).Value = cmbShipMethod.Text
            ' SelectedID gives 0 when nothing is selected, so a load saved without a plant gets
            ' PlantID 0.
            SqlCmd.Parameters.Add(New SqlParameter("@PlantID", SqlDbType.BigInt)).Value = SelectedID(cmbPlant)
            SqlCmd.Parameters.Add(New SqlParameter("@LocationID", SqlDbType.BigInt)).Value = SelectedID(cmbShipFromLocation)
            SqlCmd.Parameters.Add(New SqlParameter("@WarehouseLocation", SqlDbType.VarChar)).Value = txtWarehouseLocation.Text
            SqlCmd.Parameters.Add(New SqlParameter("@EDIASNCode", SqlDbType.VarChar)).Value = txtEDIASNCode.Text
            SqlCmd.Parameters.Add(New SqlParameter("@TrailerNumber", SqlDbType.VarChar)).Value = txtTrailerNo.Text
            SqlCmd.Parameters.Add(New SqlParameter("@TrackNumber", SqlDbType.VarChar)).Value = txtTrackNo.Text
            SqlCmd.Parameters.Add(New SqlParameter("@SealNumber", SqlDbType.VarChar)).Value = txtSealNo.Text
            ' These come from the text boxes, so the totals are the ones LoadItem last computed,
            ' or whatever the boxes hold on a new load.
            SqlCmd.Parameters.Add(New SqlParameter("@TrailerWeight", SqlDbType.Float)).Value = GetValue(txtTrailerWeight.Text)
            SqlCmd.Parameters.Add(New SqlParameter("@TotalCubes", SqlDbType.Float)).Value = GetValue(txtTotalCubes.Text)
            SqlCmd.Parameters.Add(New SqlParameter("@TotalWeight", SqlDbType.Float)).Value = GetValue(txtTotalWeight.Text)
            SqlCmd.Parameters.Add(New SqlParameter("@TotalPieces", SqlDbType.Float)).Value = GetValue(txtTotalPieces.Text)
            SqlCmd.Parameters.Add(New SqlParameter("@Memo", SqlDbType.VarChar)).Value = txtMemo.Text
            SqlCmd.Parameters.Add(New SqlParameter("@Notes", SqlDbType.VarChar)).Value = txtNotes.Text
            SqlCmd.Parameters.Add(New SqlParameter("@EditedBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER

            If txtLoadID.Text <> "" Then
                SqlCmd.ExecuteNonQuery()
            Else
                ' Putting the new ID into txtLoadID makes the next save take the update path
                ' instead of inserting a second row.
                txtLoadID.Text = SqlCmd.ExecuteScalar()
                txtEnteredBy.Text = MDI.CURRENTUSER & " - " & Now
            End If
            txtEditedBy.Text = MDI.CURRENTUSER & " - " & Now

            ' Skipped when any step throws: the error is shown, NotSaved stays as it was and the
            ' function returns False.
            NotSaved = False
            Saved = True

            If ShowMessage Then
                MessageBox.Show("Load " & txtLoadID.Text & " has been saved.", "Load Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection4()
        End Try

        Return Saved
    End Function

    ''' <summary>
    ''' The totals of one order's shipment on the load: the order lines on the load priced from
    ''' OrderItems, the order's tax in proportion, and the order's freight, miscellaneous, minimum
    ''' order and card fees on the order's first load only.
    ''' </summary>
    Private Sub CalcShipTotals(ByVal LoadID As String, ByVal OrderID As Long, ByRef Subtotal As Double, ByRef Tax As Double, ByRef Freight As Double, ByRef Miscellaneous As Double, ByRef MinOrderFee As Double, ByRef CCFee As Double, ByRef Surcharge As Double, ByRef MaterialSurcharge As Double, ByRef Total As Double, ByRef Cubes As Double, ByRef Weight As Double, ByRef TotalCost As Double, ByRef SMSeats As Double)
        ' All results are ByRef. Each is assigned only when its query returns a row and, for Tax
        ' and the order fees, only when the conditions below hold; otherwise it keeps the value
        ' the caller passed in.
        Dim Sqlcmd As New SqlCommand
        Dim DR As SqlDataReader

        Try
            Sqlcmd.Connection = MDI.DBConn4

            OpenDBConnection4()

            ' Both parameters serve both queries.
            Sqlcmd.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = LoadID
            Sqlcmd.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = OrderID

            'Lines of the order on this load
            Sqlcmd.CommandText = "SELECT SUM(LoadItems.LoadQty*OrderItems.PriceEach) AS Subtotal,SUM(LoadItems.LoadQty*OrderItems.CostEach) AS TotalCost,SUM(LoadItems.LoadQty*OrderItems.CubesEach) AS Cubes,SUM(LoadItems.LoadQty*OrderItems.WeightEach) AS Weight,SUM(LoadItems.LoadQty*OrderItems.SeatsEach) AS Seats" &
                " FROM LoadItems LEFT JOIN OrderItems ON LoadItems.OrderID=OrderItems.OrderID AND LoadItems.OrderRow=OrderItems.Row" &
                " WHERE LoadItems.LoadID=@LoadID AND LoadItems.OrderID=@OrderID"
            DR = Sqlcmd.ExecuteReader
            If DR.Read Then
                ' Rounded to cents before the tax share below is computed from it.
                Subtotal = Math.Round(GetValue(DR("Subtotal")), 2)
                TotalCost = Math.Round(GetValue(DR("TotalCost")), 2)
                Cubes = GetValue(DR("Cubes"))
                Weight = GetValue(DR("Weight"))
                SMSeats = GetValue(DR("Seats"))
            End If
            DR.Close()

            'Order charges
            Sqlcmd.CommandText = "SELECT SubTotal,Tax,Freight,Miscellaneous,MinOrderFee,CCFee,(SELECT COUNT(ID) FROM Shipment WHERE OrderID=@OrderID AND LoadID<@LoadID) AS EarlierShipments FROM Orders WHERE ID=@OrderID"
            DR = Sqlcmd.ExecuteReader
            If DR.Read Then
                If GetValue(DR("SubTotal")) <> 0 Then
                    ' Tax is split by share of the order subtotal: an order SubTotal of 1000 with
                    ' Tax 80 and this load's Subtotal of 250 gives 80 * 250 / 1000 = 20. A zero
                    ' order SubTotal skips the division and leaves Tax unchanged.
                    Tax = Math.Round(GetValue(DR("Tax")) * Subtotal / GetValue(DR("SubTotal")), 2)
                End If
                If GetValue(DR("EarlierShipments")) = 0 Then
                    Freight = GetValue(DR("Freight"))
                    Miscellaneous = GetValue(DR("Miscellaneous"))
                    MinOrderFee = GetValue(DR("MinOrderFee"))
                    CCFee = GetValue(DR("CCFee"))
                End If
            End If
            DR.Close()

            ' The rate comes from MDI.FUELSURCHARGERATE and the result is rounded to cents: with a
            ' rate of 0.03, a Subtotal of 250 gives 7.5.
            Surcharge = Math.Round(Subtotal * MDI.FUELSURCHARGERATE, 2)
            MaterialSurcharge = 0

            ' Example: Subtotal 250, Tax 20, Surcharge 7.5 and all fees 0 give 277.5.
            Total = Subtotal + Tax + Freight + Miscellaneous + MinOrderFee + CCFee + Surcharge + MaterialSurcharge

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection4()
        End Try
    End Sub

    ''' <summary>
    ''' Records a stock movement for a shipment at a location: a positive Qty takes units out of
    ''' stock, a negative Qty puts them back. Stock on hand is the sum of InventoryTransaction.Qty.
    ''' </summary>
    Private Sub AdjustInventory(ByVal LocationID As String, ByVal ShipmentID As Long, ByVal ItemID As Long, ByVal Size1ID As Long, ByVal Size2ID As Long, ByVal ColorID As Long, ByVal Qty As Double)
        ' Opens its own connection, DBConn5, for the single insert.
        Dim Sqlcmd As New SqlCommand

        Try
            Sqlcmd.Connection = MDI.DBConn5

            OpenDBConnection5()

            Sqlcmd.CommandText = "INSERT INTO InventoryTransaction (TransDate,LocationID,ShipmentID,ItemID,Size1ID,Size2ID,ColorID,Qty,EnteredBy) VALUES (GETDATE(),@LocationID,@ShipmentID,@ItemID,@Size1ID,@Size2ID,@ColorID,@Qty,@EnteredBy)"
            Sqlcmd.Parameters.Add(New SqlParameter("@LocationID", SqlDbType.BigInt)).Value = LocationID
            Sqlcmd.Parameters.Add(New SqlParameter("@ShipmentID", SqlDbType.BigInt)).Value = ShipmentID
            Sqlcmd.Parameters.Add(New SqlParameter("@ItemID", SqlDbType.BigInt)).Value = ItemID
            Sqlcmd.Parameters.Add(New SqlParameter("@Size1ID", SqlDbType.BigInt)).Value = Size1ID
            Sqlcmd.Parameters.Add(New SqlParameter("@Size2ID", SqlDbType.BigInt)).Value = Size2ID
            Sqlcmd.Parameters.Add(New SqlParameter("@ColorID", SqlDbType.BigInt)).Value = ColorID
            ' The sign is flipped here: Qty 5 is written as -5, lowering the summed stock by 5.
            Sqlcmd.Parameters.Add(New SqlParameter("@Qty", SqlDbType.Float)).Value = Qty * -1
            Sqlcmd.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            Sqlcmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection5()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the serial numbers labelled for one load line as shipped on the shipment.
    ''' </summary>
    Private Sub UpdateSNAsShipped(ByVal LoadID As String, ByVal LoadItemID As Long, ByVal ShipmentID As Long)
        Dim Sqlcmd As New SqlCommand

        Try
            Sqlcmd.Connection = MDI.DBConn5

            OpenDBConnection5()

            ' Sets the same ShipmentID on every matching serial number, so a repeat call changes
            ' nothing; serial numbers with no label for this load line are untouched.
            Sqlcmd.CommandText = "UPDATE ItemSN SET ShipmentID=@ShipmentID WHERE CustomerSNLabelID IN (SELECT ID FROM CustomerSNLabel WHERE LoadID=@LoadID AND LoadItemID=@LoadItemID)"
            Sqlcmd.Parameters.Add(New SqlParameter("@ShipmentID", SqlDbType.BigInt)).Value = ShipmentID
            Sqlcmd.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = LoadID
            Sqlcmd.Parameters.Add(New SqlParameter("@LoadItemID", SqlDbType.BigInt)).Value = LoadItemID
            Sqlcmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection5()
        End Try
    End Sub

    ''' <summary>
    ''' Sets each line's shipped quantity to what the order's shipments hold and stamps the ship date
    ''' on the order.
    ''' </summary>
    Private Sub UpdateOrderDetails(ByVal OrderID As Long, ByVal ShipDate As Date)
        Dim Sqlcmd As New SqlCommand

        Try
            Sqlcmd.Connection = MDI.DBConn4

            OpenDBConnection4()

            ' Shipped is recomputed from all ShipmentItems of the row, not added to: shipments of
            ' 4 and 6 give 10 on any call, and rows with none get 0. ShipDate is overwritten with
            ' the date passed.
            Sqlcmd.CommandText = "UPDATE OrderItems SET Shipped=(SELECT ISNULL(SUM(ShipmentItems.Qty),0) FROM ShipmentItems WHERE ShipmentItems.OrderID=OrderItems.OrderID AND ShipmentItems.Row=OrderItems.Row) WHERE OrderID=@OrderID;" &
                "UPDATE Orders SET ShipDate=@ShipDate WHERE ID=@OrderID"
            Sqlcmd.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = OrderID
            Sqlcmd.Parameters.Add(New SqlParameter("@ShipDate", SqlDbType.DateTime)).Value = ShipDate.Date
            Sqlcmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection4()
        End Try
    End Sub

    ''' <summary>
    ''' The cast assumes ListItem items, as in cmbPlant and cmbShipFromLocation; with no selection
    ''' the result is 0, which the BigInt parameters store.
    ''' </summary>
    Private Function SelectedID(ByVal cmb As ComboBox) As Object
        If cmb.SelectedIndex >= 0 Then
            Return CType(cmb.SelectedItem, ListItem).ID
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Turns both DBNull and Nothing into an empty string so that database fields can be assigned
    ''' to Text properties.
    ''' </summary>
    Private Function DBText(ByVal Value As Object) As String
        If IsDBNull(Value) Or Value Is Nothing Then Return ""
        Return Value.ToString
    End Function

End Class
