' Lets a user print shipping and customer serial labels for one order or one load, and delete or
' reprint serial labels already stored. RawPrint runs from the Print button or from Enter in
' either ID box. It first calls LoadLabelGrid to fill dgLabels with the stored CustomerSNLabel
' rows for that order or load, then reads the order or load lines and passes each one to
' LabelPrinting. The grid is state shared by the handlers: the delete and reprint handlers read
' back its fixed column positions (0 label ID, 1 order, 3 load, 11 linked item serial ID, 12
' stored label data), so they act only on rows LoadLabelGrid has put there. LoadLabelGrid runs its
' query on MDI.DBConn2, while the other methods use MDI.DBConn.
Imports System.Data.SqlClient
Public Class PrintLabels

    ''' <summary>
    ''' Each installed printer name goes into both printer lists, and then the choices saved in
    ''' My.Settings are shown. The delete and reprint buttons are enabled only when
    ''' ValidatePermission returns True for the matching permission name.
    ''' </summary>
    Private Sub PrintLabels_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim InstalledPrinters As Object

        For Each InstalledPrinters In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            cmbLabelPrinterShipping.Items.Add(InstalledPrinters)
            cmbLabelPrinterSerial.Items.Add(InstalledPrinters)
        Next

        cmbLabelPrinterShipping.Text = My.Settings.LabelPrinterShipping
        cmbLabelPrinterSerial.Text = My.Settings.LabelPrinterSerial

        If ValidatePermission("Time System - Delete Serial Labels") Then
            btnDeleteLabels.Enabled = True
        Else
            btnDeleteLabels.Enabled = False
        End If

        If ValidatePermission("Time System - Reprint Serial Labels") Then
            btnReprintSerialLabels.Enabled = True
        Else
            btnReprintSerialLabels.Enabled = False
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Validates the entered ID and the printer choices, refreshes the label grid, and then prints
    ''' label quantities for each order line or load line. The result of the grid refresh decides
    ''' whether serial labels may be printed again.
    ''' </summary>
    Private Sub RawPrint()
        Dim SQLCmd As New SqlCommand
        Dim SQLRD As SqlDataReader
        Dim SQLStmt As String = ""
        Dim ShipQty As Long = 0
        Dim LabelGridOK As Boolean = False

        Try
            SQLCmd.Connection = MDI.DBConn

            OpenDBConnection()

            ' Order mode needs an Order ID with the Load ID left empty. Each ticked label type
            ' needs a printer name. If both IDs are filled, or neither is, control falls through
            ' to the message in the Else branch.
            If txtOrderID.Text <> "" And txtLoadID.Text = "" And (chkShippingLabels.Checked = False Or (chkShippingLabels.Checked = True And cmbLabelPrinterShipping.Text <> "")) And (chkSerialLabels.Checked = False Or (chkSerialLabels.Checked = True And cmbLabelPrinterSerial.Text <> "")) Then

                ' Passing 0 as the load ID makes the grid query skip its load filter. LabelGridOK
                ' is True when serial labels are already stored for this order, and it then blocks
                ' serial printing below while shipping labels still print.
                LabelGridOK = LoadLabelGrid(txtOrderID.Text, 0)

                'Get Order Information
                SQLStmt = "SELECT Orders.ID AS OrderID,OrderItems.Row,OrderItems.ItemID,OrderItems.ItemName,OrderItems.Size1ID, OrderItems.Size1, OrderItems.Size2ID, OrderItems.Size2, OrderItems.ColorID, OrderItems.Color, ISNULL(OrderItems.Quantity,0) AS OrderQty,ISNULL(OrderItems.Shipped,0) AS ShipQty,
                        ISNULL(CustomerGroupField.LabelData,'') AS LabelData,ISNULL(EDIPartners.DocsRequired,'') AS DocsRequired,ISNULL(CustomerGroupField.ID,0) AS CustomerGroupFieldID,ISNULL(CustomerGroupField.SNStart,0) AS SNSTart,ISNULL(CustomerGroupField.SNEnd,0) AS SNEnd,ISNULL(CustomerGroupField.SNNext,0) AS SNNext,ISNULL(RFI.RFISNCount,0) AS RFISNCount,ISNULL(Orders.OrderSource,'') AS OrderSource
                        FROM Orders LEFT JOIN OrderItems ON Orders.ID = OrderItems.OrderID 
                        LEFT JOIN Customer ON Orders.CustomerID=Customer.ID LEFT JOIN CustomerGroupField ON Customer.CustomerGroupField=CustomerGroupField.Name LEFT JOIN EDIPartners ON Customer.EDIPartnerGroup=EDIPartners.PartnerCode
                        LEFT JOIN (SELECT OrderID,Row,Count(ID) AS RFISNCount FROM EDI_RFI WHERE OrderID=@OrderID GROUP BY OrderID,Row) RFI ON Orders.ID=RFI.OrderID AND OrderItems.Row=RFI.Row
                        WHERE Orders.ID = @OrderID
                        ORDER BY Orders.ID,OrderItems.Row"

                SQLCmd.CommandText = SQLStmt
                ' The text box value is assigned as text and converted to BigInt when the command
                ' runs. Text that isn't a whole number therefore fails at ExecuteReader and lands
                ' in the Catch.
                SQLCmd.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = txtOrderID.Text

                SQLRD = SQLCmd.ExecuteReader

                ' One row is read per order item, ordered by row number. LabelData and
                ' DocsRequired come from the customer's group and EDI partner, and RFISNCount is
                ' the number of EDI_RFI rows for that order row.
                While SQLRD.Read = True
                    ' The quantity still to ship is the ordered quantity less the shipped
                    ' quantity, with nulls read as 0. For example, Quantity 10 and Shipped 4 give
                    ' 6, which is passed to both label printers.
                    ShipQty = GetValue(SQLRD.Item("OrderQty")) - GetValue(SQLRD.Item("ShipQty"))

                    ' A shipping label is printed only when something is left to ship. A row with
                    ' Quantity 5 and Shipped 5 gives 0 and is skipped.
                    If ShipQty > 0 And chkShippingLabels.Checked = True Then
                        LabelPrinting.PrintShipLabel(0, 0, SQLRD.Item("OrderID"), SQLRD.Item("Row"), ShipQty, cmbLabelPrinterShipping.Text)
                    End If

                    ' Serial labels need label data from the customer group, the serial box
                    ' ticked, and no existing labels in the grid. ShipQty is passed here without
                    ' the greater-than-zero check used for shipping labels. In order mode the load
                    ' ID and load item ID are passed as 0.
                    If SQLRD.Item("LabelData") <> "" And chkSerialLabels.Checked = True And LabelGridOK = False Then
                        LabelPrinting.PrintSerialLabel(SQLRD.Item("OrderSource"), 0, 0, SQLRD.Item("OrderID"), SQLRD.Item("Row"), ShipQty, SQLRD.Item("LabelData"), SQLRD.Item("DocsRequired"), SQLRD.Item("CustomerGroupFieldID"), SQLRD.Item("SNStart"), SQLRD.Item("SNEnd"), SQLRD.Item("SNNext"), SQLRD.Item("RFISNCount"), cmbLabelPrinterSerial.Text)
                    End If
                End While

                SQLRD.Close()

            ElseIf txtOrderID.Text = "" And txtLoadID.Text <> "" And (chkShippingLabels.Checked = False Or (chkShippingLabels.Checked = True And cmbLabelPrinterShipping.Text <> "")) And (chkSerialLabels.Checked = False Or (chkSerialLabels.Checked = True And cmbLabelPrinterSerial.Text <> "")) Then

                ' A scanned load ID starting with "LS" has that text removed, and anything from
                ' the first "$" onward is cut off. For example, "LS1234$5" becomes "1234$5" and
                ' then "1234". Other input passes through unchanged.
                Dim WorkLoadID = txtLoadID.Text
                If Mid(WorkLoadID, 1, 2) = "LS" Then
                    WorkLoadID = Replace(WorkLoadID, "LS", "")
                    If InStr(WorkLoadID, "$") > 0 Then
                        WorkLoadID = Mid(WorkLoadID, 1, InStr(WorkLoadID, "$") - 1)
                    End If
                End If

                ' Passing 0 as the order ID leaves only the load filter active. A True result
                ' means this load already has stored serial labels, which blocks serial printing
                ' below.
                LabelGridOK = LoadLabelGrid(0, WorkLoadID)

                ' One row is read per LoadItems line. The Shipments subquery sums ShipmentItems
                ' quantities from shipments on this load for each order row. The RFI subquery
                ' counts EDI_RFI rows for every order that appears on the load.
                SQLStmt = "SELECT Orders.ID AS OrderID,OrderItems.Row,OrderItems.ItemID,OrderItems.ItemName,OrderItems.Size1ID, OrderItems.Size1, OrderItems.Size2ID, OrderItems.Size2, OrderItems.ColorID, OrderItems.Color, ISNULL(OrderItems.Quantity,0) AS OrderQty,ISNULL(OrderItems.Shipped,0) AS ShipQty,ISNULL(LoadItems.LoadQty,0) AS LoadQty,LoadItems.LoadID,LoadItems.ID AS LoadItemID,ISNULL(CustomerGroupField.LabelData,'') AS LabelData,
                        ISNULL(EDIPartners.DocsRequired,'') AS DocsRequired,ISNULL(CustomerGroupField.ID,0) AS CustomerGroupFieldID,ISNULL(CustomerGroupField.SNStart,0) AS SNSTart,ISNULL(CustomerGroupField.SNEnd,0) AS SNEnd,ISNULL(CustomerGroupField.SNNext,0) AS SNNext,ISNULL(RFI.RFISNCount,0) AS RFISNCount,ISNULL(Orders.OrderSource,'') AS OrderSource,ISNULL(Shipments.Qty,0) AS ShipQty2
                        FROM LoadItems LEFT JOIN OrderItems ON LoadItems.OrderID=OrderItems.OrderID AND LoadItems.OrderRow=OrderItems.Row LEFT JOIN Orders ON OrderItems.OrderID=Orders.ID  LEFT JOIN Customer ON Orders.CustomerID=Customer.ID LEFT JOIN CustomerGroupField ON Customer.CustomerGroupField=CustomerGroupField.Name
                        LEFT JOIN (SELECT LoadID,ShipmentItems.OrderID,Row,SUM(Qty) AS Qty FROM ShipmentItems LEFT JOIN Shipment ON ShipmentItems.ShipmentID=SHIpment.ID WHERE Shipment.LoadID=@LoadID GROUP BY LoadID,ShipmentItems.OrderID,Row) Shipments ON LoadItems.LoadID=Shipments.LoadID AND LoadItems.OrderID=Shipments.OrderID AND LoadItems.OrderRow=Shipments.Row
                        LEFT JOIN EDIPartners ON Customer.EDIPartnerGroup=EDIPartners.PartnerCode
                        LEFT JOIN (SELECT OrderID, Row, Count(ID) As RFISNCount FROM EDI_RFI WHERE OrderID In (Select OrderID FROM LoadItems WHERE LoadID=@LoadID) GROUP BY OrderID, Row) RFI ON Orders.ID=RFI.OrderID And OrderItems.Row=RFI.Row
                        WHERE LoadItems.LoadID=@LoadID
                        ORDER BY Orders.ID,OrderItems.Row"

                SQLCmd.CommandText = SQLStmt
                SQLCmd.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = WorkLoadID

                SQLRD = SQLCmd.ExecuteReader

                While SQLRD.Read = True

                    ' The quantity left on this load line is the load quantity less what shipments
                    ' on the same load already sent. For example, LoadQty 12 and shipped 5 give 7.
                    ' Only this load's shipments count, not the order's overall Shipped value.
                    ShipQty = GetValue(SQLRD.Item("LoadQty")) - GetValue(SQLRD.Item("ShipQty2"))

                    If ShipQty > 0 And chkShippingLabels.Checked = True Then
                        ' In load mode the real LoadID and LoadItemID are passed, where order mode
                        ' passes 0 and 0.
                        LabelPrinting.PrintShipLabel(SQLRD.Item("LoadID"), SQLRD.Item("LoadItemID"), SQLRD.Item("OrderID"), SQLRD.Item("Row"), ShipQty, cmbLabelPrinterShipping.Text)
                    End If

                    If SQLRD.Item("LabelData") <> "" And chkSerialLabels.Checked = True And LabelGridOK = False Then
                        LabelPrinting.PrintSerialLabel(SQLRD.Item("OrderSource"), SQLRD.Item("LoadID"), SQLRD.Item("LoadItemID"), SQLRD.Item("OrderID"), SQLRD.Item("Row"), ShipQty, SQLRD.Item("LabelData"), SQLRD.Item("DocsRequired"), SQLRD.Item("CustomerGroupFieldID"), SQLRD.Item("SNStart"), SQLRD.Item("SNEnd"), SQLRD.Item("SNNext"), SQLRD.Item("RFISNCount"), cmbLabelPrinterSerial.Text)
                    End If
                End While

                SQLRD.Close()
            Else
                ' Reached when both or neither ID box is filled, or when a ticked label type has
                ' no printer chosen.
                MsgBox("You must enter an Order ID or Load ID and select Shipping and Serial Label Printers.", MsgBoxStyle.OkOnly, "Invalid Selection")
            End If

            ' Both boxes are emptied after a print attempt or after the invalid-selection message,
            ' ready for the next entry. An exception jumps to Catch first, so the entered IDs stay
            ' in place.
            txtOrderID.Text = ""
            txtLoadID.Text = ""

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            ' Both connections are closed here because LoadLabelGrid ran its query on the second
            ' connection.
            CloseDBConnection()
            CloseDBConnection2()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds dgLabels from CustomerSNLabel for one order or one load and returns True when at
    ''' least one row was added. Passing 0 for either ID disables that filter. The function returns
    ''' False when nothing matched or when an exception was shown.
    ''' </summary>
    Private Function LoadLabelGrid(ByVal OrderID As String, ByVal LoadID As String) As Boolean
        Dim LabelsFound As Boolean = False
        Dim SQLCmd2 As New SqlCommand

        Try
            Cursor.Current = Cursors.WaitCursor
            SQLCmd2.Connection = MDI.DBConn2

            OpenDBConnection2()

            ' Existing rows are cleared and the 13 columns are set up again on every call. The
            ' column indexes set below are the ones the delete and reprint handlers read.
            dgLabels.Rows.Clear()
            dgLabels.ColumnCount = 13

            dgLabels.AllowUserToDeleteRows = False
            dgLabels.AllowUserToOrderColumns = False
            dgLabels.AllowUserToAddRows = False

            dgLabels.Columns(0).HeaderText = "ID"
            dgLabels.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(0).ReadOnly = True

            dgLabels.Columns(1).HeaderText = "Order ID"
            dgLabels.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgLabels.Columns(1).ReadOnly = True

            dgLabels.Columns(2).HeaderText = "Order Row"
            dgLabels.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgLabels.Columns(2).ReadOnly = True

            dgLabels.Columns(3).HeaderText = "Load ID"
            dgLabels.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(3).ReadOnly = True

            dgLabels.Columns(4).HeaderText = "Load Item ID"
            dgLabels.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(4).ReadOnly = True

            dgLabels.Columns(5).HeaderText = "Customer SN"
            dgLabels.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(5).ReadOnly = True

            dgLabels.Columns(6).HeaderText = "Carton Number"
            dgLabels.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(6).ReadOnly = True

            dgLabels.Columns(7).HeaderText = "Carton Count"
            dgLabels.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(7).ReadOnly = True

            dgLabels.Columns(8).HeaderText = "Printed By"
            dgLabels.Columns(8).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(8).ReadOnly = True

            dgLabels.Columns(9).HeaderText = "Printed Date"
            dgLabels.Columns(9).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(9).ReadOnly = True

            dgLabels.Columns(10).HeaderText = "Reprint Count"
            dgLabels.Columns(10).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(10).ReadOnly = True

            ' Column 11 holds the ID of an ItemSN row linked to the label, or 0 when none is
            ' linked. The delete handler refuses to delete a label whose value here is non-zero.
            dgLabels.Columns(11).HeaderText = "Fusion SN ID"
            dgLabels.Columns(11).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(11).ReadOnly = True

            ' Column 12 holds the label's stored ZPLData. The reprint handler sends this column's
            ' text unchanged to the serial printer.
            dgLabels.Columns(12).HeaderText = "Label Data"
            dgLabels.Columns(12).SortMode = DataGridViewColumnSortMode.NotSortable
            dgLabels.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgLabels.Columns(12).ReadOnly = True

            dgLabels.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            dgLabels.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            dgLabels.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            Dim SQLRD2 As SqlDataReader
            ' A value of 0 for either parameter switches that filter off, so passing 0 for both
            ' returns every label. Because of the left join, a label with several linked ItemSN
            ' rows appears once per linked row.
            Dim SQLStmt2 As String = "SELECT CustomerSNLabel.ID,CustomerSNLabel.OrderID,CustomerSNLabel.OrderRow,CustomerSNLabel.LoadID,CustomerSNLabel.LoadItemID,CustomerSNLabel.CustomerSN,CustomerSNLabel.PrintedDate,CustomerSNLabel.PrintedBy,ISNULL(CustomerSNLabel.ReprintCount,0) AS ReprintCount,
                    CustomerSNLabel.CartonNumber,CustomerSNLabel.CartonCount,CustomerSNLabel.ZPLData,ISNULL(ItemSN.ID,0) AS ItemSNID
                    FROM CustomerSNLabel LEFT JOIN (SELECT ID,CustomerSNLabelID FROM ItemSN WHERE NOT CustomerSNLabelID IS NULL) ItemSN ON CustomerSNLabel.ID=ItemSN.CustomerSNLabelID
                    WHERE (@OrderID=0 OR CustomerSNLabel.OrderID = @OrderID) AND (@LoadID=0 OR (@LoadID>0 AND @LoadID=CustomerSNLabel.LoadID)) 
                    ORDER BY CustomerSNLabel.OrderID,CustomerSNLabel.OrderRow,CustomerSNLabel.ID"

            ' The String arguments (for example "0") are converted to BigInt when the command
            ' executes.
            SQLCmd2.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = OrderID
            SQLCmd2.Parameters.Add(New SqlParameter("@LoadID", SqlDbType.BigInt)).Value = LoadID

            SQLCmd2.CommandText = SQLStmt2

            SQLRD2 = SQLCmd2.ExecuteReader

            While SQLRD2.Read

                ' Rows.Add returns the index of the new row, and that index is used to fill its 13
                ' cells.
                Dim Counter As Long = dgLabels.Rows.Add()

                dgLabels.Rows(Counter).Cells(0).Value = SQLRD2.Item("ID")
                dgLabels.Rows(Counter).Cells(1).Value = SQLRD2.Item("OrderID")
                dgLabels.Rows(Counter).Cells(2).Value = SQLRD2.Item("OrderRow")
                dgLabels.Rows(Counter).Cells(3).Value = SQLRD2.Item("LoadID")
                dgLabels.Rows(Counter).Cells(4).Value = SQLRD2.Item("LoadItemID")
                dgLabels.Rows(Counter).Cells(5).Value = SQLRD2.Item("CustomerSN")
                dgLabels.Rows(Counter).Cells(6).Value = SQLRD2.Item("CartonNumber")
                dgLabels.Rows(Counter).Cells(7).Value = SQLRD2.Item("CartonCount")
                dgLabels.Rows(Counter).Cells(8).Value = SQLRD2.Item("PrintedBy")
                dgLabels.Rows(Counter).Cells(9).Value = SQLRD2.Item("PrintedDate")
                dgLabels.Rows(Counter).Cells(10).Value = SQLRD2.Item("ReprintCount")
                dgLabels.Rows(Counter).Cells(11).Value = SQLRD2.Item("ItemSNID")
                dgLabels.Rows(Counter).Cells(12).Value = SQLRD2.Item("ZPLData")

                ' Any row read is enough to report that labels exist for the caller.
                LabelsFound = True
            End While

            dgLabels.AutoResizeColumns()
            SQLRD2.Close()

            ' The wait cursor set at the start is restored here, after the reader has closed.
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection2()
        End Try

        ' When the query throws, LabelsFound stays False and the exception text has already been
        ' shown.
        Return LabelsFound
    End Function

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        RawPrint()
    End Sub

    Private Sub txtOrderID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOrderID.KeyPress
        ' Pressing Enter in the Order ID box prints, the same as the Print button.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            RawPrint()
        End If
    End Sub

    Private Sub txtLoadID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLoadID.KeyPress
        ' Pressing Enter in the Load ID box prints, the same as the Print button.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            RawPrint()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the serial labels selected in the grid, except those already linked to an item
    ''' serial. The grid is then reloaded for the order and load of the last processed row.
    ''' </summary>
    Private Sub btnDeleteLabels_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteLabels.Click
        Dim Response As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.No
        Dim LabelID As Long = 0
        Dim SQLStmt As String = ""
        Dim SQLCmd3 As New SqlCommand
        Dim OrderID As String = "0"
        Dim LoadID As String = "0"
        Dim ErrorFound As Boolean = False

        ' Only Yes continues. No and Cancel both leave everything unchanged.
        Response = MsgBox("This cannot be undone, are you sure you want to delete the selected serial labels?", vbYesNoCancel, "Delete Confirmation")

        If Response = System.Windows.Forms.DialogResult.Yes Then
            Try
                SQLCmd3.Connection = MDI.DBConn

                'Setup parameters for command object
                SQLCmd3.Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt)).Value = 0

                'Open Connection
                OpenDBConnection()

                'Go through each selected Row and delete the Serial Labels
                For Row As Integer = 0 To dgLabels.SelectedRows.Count - 1
                    ' A non-zero linked item serial ID means the label was already scanned at
                    ' shipping. The row is skipped and the warning below is flagged.
                    If dgLabels.SelectedRows(Row).Cells(11).Value <> 0 Then
                        ErrorFound = True
                        ' The order and load of each processed row are kept, so the refresh uses
                        ' the values from the last selected row handled.
                        OrderID = dgLabels.SelectedRows(Row).Cells(1).Value
                        LoadID = dgLabels.SelectedRows(Row).Cells(3).Value
                    Else
                        OrderID = dgLabels.SelectedRows(Row).Cells(1).Value
                        LoadID = dgLabels.SelectedRows(Row).Cells(3).Value

                        'Get Label ID
                        LabelID = dgLabels.SelectedRows(Row).Cells(0).Value
                        ' The single @ID parameter is reused by both statements below for this
                        ' label.
                        SQLCmd3.Parameters.Item("@ID").Value = LabelID

                        ' EDI_RFI references are set to 0 before the label is deleted, so that no
                        ' RFI row keeps pointing at the removed label ID.
                        SQLStmt = "UPDATE EDI_RFI SET SerialLabelID=0 WHERE SerialLabelID=@ID"
                        SQLCmd3.CommandText = SQLStmt
                        SQLCmd3.ExecuteNonQuery()

                        'Delete Serial LAbel
                        SQLStmt = "DELETE FROM CustomerSNLabel WHERE ID=@ID"
                        SQLCmd3.CommandText = SQLStmt
                        SQLCmd3.ExecuteNonQuery()
                    End If
                Next

            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            Finally
                CloseDBConnection()
            End Try

            ' The warning appears once, however many rows were skipped, and only after the
            ' deletions in the loop have run.
            If ErrorFound = True Then
                MessageBox.Show("One or more Labels could not be deleted because they have already been scanned at shipping.")
            End If

            ' The grid is reloaded whether or not deletions succeeded. With no rows selected, both
            ' IDs stay "0" and the reload shows every label, unfiltered.
            LoadLabelGrid(OrderID, LoadID)
        End If
    End Sub

    ''' <summary>
    ''' Reprints the selected serial labels by sending their stored label data straight to the
    ''' serial printer. Before each print, the label's reprint date, user, and count are updated.
    ''' </summary>
    Private Sub btnReprintSerialLabels_Click(sender As System.Object, e As System.EventArgs) Handles btnReprintSerialLabels.Click
        Dim Response As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.No
        Dim LabelID As Long = 0
        Dim SQLStmt As String = ""
        Dim SQLCmd As New SqlCommand

        Response = MsgBox("Are you sure you want to reprint all of the selected Serial Labels?", vbYesNoCancel, "Reprint Confirmation")

        If Response = System.Windows.Forms.DialogResult.Yes Then
            ' With no serial printer chosen, nothing is updated or printed and no message appears.
            If cmbLabelPrinterSerial.Text <> "" Then
                Try
                    SQLCmd.Connection = MDI.DBConn

                    'Setup parameters for SQL command
                    SQLCmd.Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt)).Value = 0
                    ' MDI.CURRENTUSER is recorded as the person who reprinted each label.
                    SQLCmd.Parameters.Add(New SqlParameter("@ReprintBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER

                    'SQL Statement
                    SQLStmt = "UPDATE CustomerSNLabel SET ReprintDate=GETDATE(),ReprintBy=@ReprintBy,ReprintCount=ISNULL(ReprintCount,0)+1 WHERE ID=@ID"

                    SQLCmd.CommandText = SQLStmt

                    'Open Connection
                    OpenDBConnection()

                    ' For each selected row the reprint count is raised by 1, then the label
                    ' prints. The grid's Reprint Count column keeps its old value until
                    ' LoadLabelGrid runs again.
                    For Row As Integer = 0 To dgLabels.SelectedRows.Count - 1
                        'Get Label ID
                        LabelID = dgLabels.SelectedRows(Row).Cells(0).Value
                        ' The label ID comes from grid column 0 and selects the single
                        ' CustomerSNLabel row to update.
                        SQLCmd.Parameters.Item("@ID").Value = LabelID

                        'Update Reprint Info on Serial Labels
                        SQLCmd.ExecuteNonQuery()

                        'Print Serial Labels
                        RawPrinterHelper.SendStringToPrinter(cmbLabelPrinterSerial.Text, dgLabels.SelectedRows(Row).Cells(12).Value)
                    Next

                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                Finally
                    CloseDBConnection()
                End Try
            End If
        End If
    End Sub
End Class
