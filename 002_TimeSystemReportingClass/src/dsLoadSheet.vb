' Defines a DataSet whose nested typed table holds one flat row per load item, combining load
' header values (dates, tracking and seal numbers, ship method, totals), item quantity and variant
' data, customer ship-to contact fields, order details, plant name, total seats and a text
' schedule date. InitClass builds the forty columns in a fixed order, and the column fields keep
' direct references to them so accessors avoid name lookups. InitVars re-reads those references by
' column name, which Clone needs because the copied table owns new column objects. Rows are
' created through NewRow, which the table routes to NewRowFromBuilder so every row is a
' LoadSheetDataTableRow. Row change and delete notifications from the base DataTable are re-raised
' as typed events that carry the typed row and its action.
Partial Public Class dsLoadSheet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LoadSheetDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of LoadSheetDataTableRow)
        
        ''' <summary>
        ''' Each column field points at a DataColumn owned by this table instance; they are assigned
        ''' in InitClass when the schema is built and reassigned in InitVars, so they must be
        ''' refreshed whenever the table's Columns collection is replaced, as happens in Clone.
        ''' </summary>
        Private columnLoadID As Global.System.Data.DataColumn
        
        Private columnLoadDate As Global.System.Data.DataColumn
        
        Private columnShipDate As Global.System.Data.DataColumn
        
        Private columnTrackNumber As Global.System.Data.DataColumn
        
        Private columnSealNumber As Global.System.Data.DataColumn
        
        Private columnShipMethod As Global.System.Data.DataColumn
        
        Private columnTotalCubes As Global.System.Data.DataColumn
        
        Private columnTotalWeight As Global.System.Data.DataColumn
        
        Private columnTotalPieces As Global.System.Data.DataColumn
        
        Private columnPrePaid As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Holds the LoadItemID column, which like LoadID is auto-incremented and read-only, so
        ''' callers never supply its value when adding rows through the typed overload.
        ''' </summary>
        Private columnLoadItemID As Global.System.Data.DataColumn
        
        Private columnStopNumber As Global.System.Data.DataColumn
        
        Private columnLoadQty As Global.System.Data.DataColumn
        
        Private columnOrderID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Holds a Long column named Row; the name is unrelated to DataRow itself, and the
        ''' parameter of the same name in AddLoadSheetDataTableRow fills this column.
        ''' </summary>
        Private columnRow As Global.System.Data.DataColumn
        
        Private columnItemName As Global.System.Data.DataColumn
        
        Private columnSize1 As Global.System.Data.DataColumn
        
        Private columnSize2 As Global.System.Data.DataColumn
        
        Private columnColor As Global.System.Data.DataColumn
        
        Private columnItemID As Global.System.Data.DataColumn
        
        Private columnSize1ID As Global.System.Data.DataColumn
        
        Private columnSize2ID As Global.System.Data.DataColumn
        
        Private columnColorID As Global.System.Data.DataColumn
        
        Private columnCustomerName As Global.System.Data.DataColumn
        
        Private columnShipTo As Global.System.Data.DataColumn
        
        Private columnShipToAddress1 As Global.System.Data.DataColumn
        
        Private columnShipToAddress2 As Global.System.Data.DataColumn
        
        Private columnShipToCity As Global.System.Data.DataColumn
        
        Private columnShipToState As Global.System.Data.DataColumn
        
        Private columnShipToZip As Global.System.Data.DataColumn
        
        Private columnShipToPhone1 As Global.System.Data.DataColumn
        
        Private columnShipToPhone2 As Global.System.Data.DataColumn
        
        Private columnShipToCell As Global.System.Data.DataColumn
        
        Private columnShipToFax As Global.System.Data.DataColumn
        
        Private columnShipToEmail As Global.System.Data.DataColumn
        
        Private columnOrderNumber As Global.System.Data.DataColumn
        
        Private columnOrderDate As Global.System.Data.DataColumn
        
        Private columnPlantName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' TotalSeats is a Double column marked read-only in InitClass, so it can only be filled
        ''' when a row is first built, not edited afterwards.
        ''' </summary>
        Private columnTotalSeats As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' ScheduleDate2 is stored as text rather than as a Date, is read-only, and is capped at
        ''' 216 characters in InitClass.
        ''' </summary>
        Private columnScheduleDate2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Like the other column accessors, this returns the cached field rather than looking the
        ''' column up by name, so it returns Nothing until InitClass or InitVars has run on this
        ''' instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShipToZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToZip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShipToPhone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToPhone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShipToPhone2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToPhone2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShipToCellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToCell
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShipToFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShipToEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OrderNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OrderDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PlantNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlantName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalSeatsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSeats
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ScheduleDate2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScheduleDate2
            End Get
        End Property
        
        ''' <summary>
        ''' Hidden from designer property grids; it simply reports the number of rows in the Rows
        ''' collection, including rows still present but marked deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the untyped row at the given position to the typed row class; the cast holds
        ''' because NewRowFromBuilder makes every row this table creates a LoadSheetDataTableRow,
        ''' and an index outside 0 to Count minus 1 throws from the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LoadSheetDataTableRow
            Get
                Return CType(Me.Rows(index),LoadSheetDataTableRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events mirror the base DataTable row events and are raised from the
        ''' overridden On* methods below, after the base handlers have run.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LoadSheetDataTableRowChanging As LoadSheetDataTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LoadSheetDataTableRowChanged As LoadSheetDataTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LoadSheetDataTableRowDeleting As LoadSheetDataTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LoadSheetDataTableRowDeleted As LoadSheetDataTableRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row the caller has already built, normally obtained from NewLoadSheetDataTableRow
        ''' so that it belongs to this table's schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddLoadSheetDataTableRow(ByVal row As LoadSheetDataTableRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and attaches a row in one call; it takes every column value except LoadID and
        ''' LoadItemID, which the table generates itself, and returns the attached row so callers
        ''' can read the generated keys.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLoadSheetDataTableRow(ByVal LoadDate As Date, ByVal ShipDate As Date, ByVal TrackNumber As String, ByVal SealNumber As String, ByVal ShipMethod As String, ByVal TotalCubes As Double, ByVal TotalWeight As Double, ByVal TotalPieces As Double, ByVal PrePaid As Boolean, ByVal StopNumber As String, ByVal LoadQty As Double, ByVal OrderID As Long, ByVal Row As Long, ByVal ItemName As String, ByVal Size1 As String, ByVal Size2 As String, ByVal Color As String, ByVal ItemID As Long, ByVal Size1ID As Long, ByVal Size2ID As Long, ByVal ColorID As Long, ByVal CustomerName As String, ByVal ShipTo As String, ByVal ShipToAddress1 As String, ByVal ShipToAddress2 As String, ByVal ShipToCity As String, ByVal ShipToState As String, ByVal ShipToZip As String, ByVal ShipToPhone1 As String, ByVal ShipToPhone2 As String, ByVal ShipToCell As String, ByVal ShipToFax As String, ByVal ShipToEmail As String, ByVal OrderNumber As String, ByVal OrderDate As Date, ByVal PlantName As String, ByVal TotalSeats As Double, ByVal ScheduleDate2 As String) As LoadSheetDataTableRow
            ' NewRow goes through NewRowFromBuilder, so the cast to the typed row always succeeds
            ' for rows made by this table.
            Dim rowLoadSheetDataTableRow As LoadSheetDataTableRow = CType(Me.NewRow,LoadSheetDataTableRow)
            ' The array order must match the column order set in InitClass, because ItemArray
            ' assigns by position; slot 0 (LoadID) and slot 10 (LoadItemID) are Nothing so the
            ' auto-increment columns keep their generated values. For example, on an empty table
            ' the first call yields LoadID -1 and the second -2.
            Dim columnValuesArray() As Object = New Object() {Nothing, LoadDate, ShipDate, TrackNumber, SealNumber, ShipMethod, TotalCubes, TotalWeight, TotalPieces, PrePaid, Nothing, StopNumber, LoadQty, OrderID, Row, ItemName, Size1, Size2, Color, ItemID, Size1ID, Size2ID, ColorID, CustomerName, ShipTo, ShipToAddress1, ShipToAddress2, ShipToCity, ShipToState, ShipToZip, ShipToPhone1, ShipToPhone2, ShipToCell, ShipToFax, ShipToEmail, OrderNumber, OrderDate, PlantName, TotalSeats, ScheduleDate2}
            ' Setting ItemArray happens while the row is still detached, which is why read-only
            ' columns such as TotalSeats and ScheduleDate2 can be filled here; strings longer than
            ' their column MaxLength make this assignment throw.
            rowLoadSheetDataTableRow.ItemArray = columnValuesArray
            ' Attaching the row raises the row changing and changed events, so handlers of the
            ' typed events see the fully populated row.
            Me.Rows.Add(rowLoadSheetDataTableRow)
            Return rowLoadSheetDataTableRow
        End Function
        
        ''' <summary>
        ''' Returns a copy of the schema without the rows; the base Clone creates the new table
        ''' through CreateInstance, so the result can be cast back to this type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' At this point the clone's column fields are still unset, because the base copy only
            ' fills its Columns collection.
            Dim cln As LoadSheetDataTableDataTable = CType(MyBase.Clone,LoadSheetDataTableDataTable)
            ' Rebinding by name makes the clone's typed column accessors point at its own columns;
            ' skipping this would leave every accessor on the clone returning Nothing.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base DataTable operations such as Clone and Copy produce instances of this typed
        ''' table instead of a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LoadSheetDataTableDataTable()
        End Function
        
        ''' <summary>
        ''' Reassigns each column field by looking up the column name in the current Columns
        ''' collection; a name that is not present leaves that field as Nothing, so the names here
        ''' must match those used in InitClass exactly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Lookups are case-insensitive by default in a DataColumnCollection, but the names
            ' used here match InitClass exactly, so no ambiguity arises.
            Me.columnLoadID = MyBase.Columns("LoadID")
            Me.columnLoadDate = MyBase.Columns("LoadDate")
            Me.columnShipDate = MyBase.Columns("ShipDate")
            Me.columnTrackNumber = MyBase.Columns("TrackNumber")
            Me.columnSealNumber = MyBase.Columns("SealNumber")
            Me.columnShipMethod = MyBase.Columns("ShipMethod")
            Me.columnTotalCubes = MyBase.Columns("TotalCubes")
            Me.columnTotalWeight = MyBase.Columns("TotalWeight")
            Me.columnTotalPieces = MyBase.Columns("TotalPieces")
            Me.columnPrePaid = MyBase.Columns("PrePaid")
            Me.columnLoadItemID = MyBase.Columns("LoadItemID")
            Me.columnStopNumber = MyBase.Columns("StopNumber")
            Me.columnLoadQty = MyBase.Columns("LoadQty")
            Me.columnOrderID = MyBase.Columns("OrderID")
            Me.columnRow = MyBase.Columns("Row")
            Me.columnItemName = MyBase.Columns("ItemName")
            Me.columnSize1 = MyBase.Columns("Size1")
            Me.columnSize2 = MyBase.Columns("Size2")
            Me.columnColor = MyBase.Columns("Color")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnSize1ID = MyBase.Columns("Size1ID")
            Me.columnSize2ID = MyBase.Columns("Size2ID")
            Me.columnColorID = MyBase.Columns("ColorID")
            Me.columnCustomerName = MyBase.Columns("CustomerName")
            Me.columnShipTo = MyBase.Columns("ShipTo")
            Me.columnShipToAddress1 = MyBase.Columns("ShipToAddress1")
            Me.columnShipToAddress2 = MyBase.Columns("ShipToAddress2")
            Me.columnShipToCity = MyBase.Columns("ShipToCity")
            Me.columnShipToState = MyBase.Columns("ShipToState")
            Me.columnShipToZip = MyBase.Columns("ShipToZip")
            Me.columnShipToPhone1 = MyBase.Columns("ShipToPhone1")
            Me.columnShipToPhone2 = MyBase.Columns("ShipToPhone2")
            Me.columnShipToCell = MyBase.Columns("ShipToCell")
            Me.columnShipToFax = MyBase.Columns("ShipToFax")
            Me.columnShipToEmail = MyBase.Columns("ShipToEmail")
            Me.columnOrderNumber = MyBase.Columns("OrderNumber")
            Me.columnOrderDate = MyBase.Columns("OrderDate")
            Me.columnPlantName = MyBase.Columns("PlantName")
            Me.columnTotalSeats = MyBase.Columns("TotalSeats")
            Me.columnScheduleDate2 = MyBase.Columns("ScheduleDate2")
        End Sub
        
        ''' <summary>
        ''' Builds the full schema in a fixed order that defines each column's position in
        ''' ItemArray; the value array in AddLoadSheetDataTableRow depends on this order, so
        ''' inserting or moving a column here needs the same change there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Every column is created with MappingType.Element, so each is written as a child
            ' element rather than an attribute when the data is serialized to XML.
            Me.columnLoadID = New Global.System.Data.DataColumn("LoadID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoadID)
            Me.columnLoadDate = New Global.System.Data.DataColumn("LoadDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoadDate)
            Me.columnShipDate = New Global.System.Data.DataColumn("ShipDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipDate)
            Me.columnTrackNumber = New Global.System.Data.DataColumn("TrackNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackNumber)
            Me.columnSealNumber = New Global.System.Data.DataColumn("SealNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSealNumber)
            Me.columnShipMethod = New Global.System.Data.DataColumn("ShipMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipMethod)
            Me.columnTotalCubes = New Global.System.Data.DataColumn("TotalCubes", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCubes)
            Me.columnTotalWeight = New Global.System.Data.DataColumn("TotalWeight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalWeight)
            Me.columnTotalPieces = New Global.System.Data.DataColumn("TotalPieces", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPieces)
            Me.columnPrePaid = New Global.System.Data.DataColumn("PrePaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrePaid)
            ' LoadItemID is the second auto-increment key; unlike LoadID it is not marked
            ' non-nullable, so a row whose value is cleared is accepted.
            Me.columnLoadItemID = New Global.System.Data.DataColumn("LoadItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoadItemID)
            Me.columnStopNumber = New Global.System.Data.DataColumn("StopNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStopNumber)
            Me.columnLoadQty = New Global.System.Data.DataColumn("LoadQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoadQty)
            Me.columnOrderID = New Global.System.Data.DataColumn("OrderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderID)
            ' The Row column is a Long, so the AddLoadSheetDataTableRow parameter of the same name
            ' takes a Long rather than a DataRow.
            Me.columnRow = New Global.System.Data.DataColumn("Row", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRow)
            Me.columnItemName = New Global.System.Data.DataColumn("ItemName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemName)
            Me.columnSize1 = New Global.System.Data.DataColumn("Size1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize1)
            Me.columnSize2 = New Global.System.Data.DataColumn("Size2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize2)
            Me.columnColor = New Global.System.Data.DataColumn("Color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColor)
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnSize1ID = New Global.System.Data.DataColumn("Size1ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize1ID)
            Me.columnSize2ID = New Global.System.Data.DataColumn("Size2ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize2ID)
            Me.columnColorID = New Global.System.Data.DataColumn("ColorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColorID)
            Me.columnCustomerName = New Global.System.Data.DataColumn("CustomerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerName)
            Me.columnShipTo = New Global.System.Data.DataColumn("ShipTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipTo)
            Me.columnShipToAddress1 = New Global.System.Data.DataColumn("ShipToAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToAddress1)
            Me.columnShipToAddress2 = New Global.System.Data.DataColumn("ShipToAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToAddress2)
            Me.columnShipToCity = New Global.System.Data.DataColumn("ShipToCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToCity)
            Me.columnShipToState = New Global.System.Data.DataColumn("ShipToState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToState)
            Me.columnShipToZip = New Global.System.Data.DataColumn("ShipToZip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToZip)
            Me.columnShipToPhone1 = New Global.System.Data.DataColumn("ShipToPhone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToPhone1)
            Me.columnShipToPhone2 = New Global.System.Data.DataColumn("ShipToPhone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToPhone2)
            Me.columnShipToCell = New Global.System.Data.DataColumn("ShipToCell", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToCell)
            Me.columnShipToFax = New Global.System.Data.DataColumn("ShipToFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToFax)
            Me.columnShipToEmail = New Global.System.Data.DataColumn("ShipToEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipToEmail)
            Me.columnOrderNumber = New Global.System.Data.DataColumn("OrderNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderNumber)
            Me.columnOrderDate = New Global.System.Data.DataColumn("OrderDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDate)
            Me.columnPlantName = New Global.System.Data.DataColumn("PlantName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlantName)
            Me.columnTotalSeats = New Global.System.Data.DataColumn("TotalSeats", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalSeats)
            ' ScheduleDate2 is declared as String here even though the sibling date columns are
            ' typed as Date, so any comparison or sort on it is textual.
            Me.columnScheduleDate2 = New Global.System.Data.DataColumn("ScheduleDate2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScheduleDate2)
            ' LoadID receives values generated by the table rather than by the caller, which is
            ' why the typed add overload passes Nothing for it.
            Me.columnLoadID.AutoIncrement = true
            ' Seed -1 with step -1 generates -1, -2, -3 and so on, so generated keys stay negative
            ' and cannot collide with positive keys loaded from a data source.
            Me.columnLoadID.AutoIncrementSeed = -1
            Me.columnLoadID.AutoIncrementStep = -1
            ' LoadID can never be null, so any row added without a generated or supplied value
            ' throws when it is attached.
            Me.columnLoadID.AllowDBNull = false
            ' Read-only blocks edits after the row is attached; values are still assigned by
            ' auto-increment or by merging and loading data.
            Me.columnLoadID.ReadOnly = true
            ' Each MaxLength setting makes assigning a longer string throw at set time, so callers
            ' must trim text before writing it into these columns.
            Me.columnTrackNumber.MaxLength = 50
            Me.columnSealNumber.MaxLength = 50
            Me.columnShipMethod.MaxLength = 50
            ' LoadItemID uses the same negative seed and step as LoadID, so new rows get -1, -2,
            ' -3 in this column as well, counted independently of LoadID.
            Me.columnLoadItemID.AutoIncrement = true
            Me.columnLoadItemID.AutoIncrementSeed = -1
            Me.columnLoadItemID.AutoIncrementStep = -1
            ' LoadItemID is read-only after attachment, so callers cannot overwrite the generated
            ' value later.
            Me.columnLoadItemID.ReadOnly = true
            Me.columnStopNumber.MaxLength = 50
            Me.columnItemName.MaxLength = 50
            ' Size, color, email and plant name text allow up to 250 characters, while most other
            ' text columns allow only 50.
            Me.columnSize1.MaxLength = 250
            Me.columnSize2.MaxLength = 250
            Me.columnColor.MaxLength = 250
            Me.columnCustomerName.MaxLength = 50
            Me.columnShipTo.MaxLength = 50
            Me.columnShipToAddress1.MaxLength = 50
            Me.columnShipToAddress2.MaxLength = 50
            Me.columnShipToCity.MaxLength = 50
            Me.columnShipToState.MaxLength = 50
            Me.columnShipToZip.MaxLength = 50
            Me.columnShipToPhone1.MaxLength = 50
            Me.columnShipToPhone2.MaxLength = 50
            Me.columnShipToCell.MaxLength = 50
            Me.columnShipToFax.MaxLength = 50
            ' Email addresses use the longer 250 limit, while the phone, fax and address columns
            ' stay at 50.
            Me.columnShipToEmail.MaxLength = 250
            Me.columnOrderNumber.MaxLength = 50
            Me.columnPlantName.MaxLength = 250
            ' TotalSeats is read-only, so it can only be given a value while the row is being
            ' built or loaded, never by a later edit.
            Me.columnTotalSeats.ReadOnly = true
            Me.columnScheduleDate2.ReadOnly = true
            ' ScheduleDate2 is read-only and capped at 216 characters; longer text is rejected
            ' when the row is built.
            Me.columnScheduleDate2.MaxLength = 216
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row with defaults and the next auto-increment keys already set;
        ''' it is not in the table until passed to AddLoadSheetDataTableRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLoadSheetDataTableRow() As LoadSheetDataTableRow
            Return CType(Me.NewRow,LoadSheetDataTableRow)
        End Function
        
        ''' <summary>
        ''' Called by the base NewRow, which makes every row created by this table the typed row
        ''' class that the casts in Item and the events rely on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LoadSheetDataTableRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row type it holds, which the base class uses when it creates
        ''' arrays of rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LoadSheetDataTableRow)
        End Function
        
        ''' <summary>
        ''' Runs the base notification first so the plain RowChanged event fires before the typed
        ''' LoadSheetDataTableRowChanged event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Calling the base keeps the ordinary DataTable events working for code that
            ' subscribes to them directly.
            MyBase.OnRowChanged(e)
            ' The cast is valid because every row in this table comes from NewRowFromBuilder; the
            ' action passed along tells handlers whether the row was added, changed, committed or
            ' rolled back.
            RaiseEvent LoadSheetDataTableRowChanged(Me, New LoadSheetDataTableRowChangeEvent(CType(e.Row,LoadSheetDataTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before a change is applied, so a typed handler that throws here rejects the
            ' pending change.
            MyBase.OnRowChanging(e)
            RaiseEvent LoadSheetDataTableRowChanging(Me, New LoadSheetDataTableRowChangeEvent(CType(e.Row,LoadSheetDataTableRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after a row has been marked deleted; its current values may no longer be
        ''' readable, so handlers should not rely on them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LoadSheetDataTableRowDeleted(Me, New LoadSheetDataTableRowChangeEvent(CType(e.Row,LoadSheetDataTableRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, while the row's values are still readable, so handlers can
        ''' inspect the row it is about to remove.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LoadSheetDataTableRowDeleting(Me, New LoadSheetDataTableRowChangeEvent(CType(e.Row,LoadSheetDataTableRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Removes the row from the collection outright instead of marking it deleted, so no delete
        ''' is kept as a pending change for a later update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveLoadSheetDataTableRow(ByVal row As LoadSheetDataTableRow)
            ' Rows.Remove detaches the row immediately; its values stay on the row object, but it
            ' no longer counts toward Count or appears in Item.
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
