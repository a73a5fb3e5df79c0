Option Strict Off
Option Explicit On

'''<summary>
'''Typed dataset of LoadSheetReportPrint and LoadSheetWithSNReportPrint: a load's items (with their serial numbers) and the warehouse zones it uses.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsLoadSheet
    Inherits Global.System.Data.DataSet

    Private tableLoadSheetDataTable As LoadSheetDataTableDataTable

    Private tableWarehouseZonesDataTable As WarehouseZonesDataTableDataTable

    Private tableLoadSheetWithSNDataTable As LoadSheetWithSNDataTableDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsLoadSheet"
        Me.tableLoadSheetDataTable = New LoadSheetDataTableDataTable()
        MyBase.Tables.Add(Me.tableLoadSheetDataTable)
        Me.tableWarehouseZonesDataTable = New WarehouseZonesDataTableDataTable()
        MyBase.Tables.Add(Me.tableWarehouseZonesDataTable)
        Me.tableLoadSheetWithSNDataTable = New LoadSheetWithSNDataTableDataTable()
        MyBase.Tables.Add(Me.tableLoadSheetWithSNDataTable)
    End Sub

    Public ReadOnly Property LoadSheetDataTable() As LoadSheetDataTableDataTable
        Get
            Return Me.tableLoadSheetDataTable
        End Get
    End Property

    Public ReadOnly Property WarehouseZonesDataTable() As WarehouseZonesDataTableDataTable
        Get
            Return Me.tableWarehouseZonesDataTable
        End Get
    End Property

    Public ReadOnly Property LoadSheetWithSNDataTable() As LoadSheetWithSNDataTableDataTable
        Get
            Return Me.tableLoadSheetWithSNDataTable
        End Get
    End Property

    Public Delegate Sub LoadSheetDataTableRowChangeEventHandler(ByVal sender As Object, ByVal e As LoadSheetDataTableRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class LoadSheetDataTableRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As LoadSheetDataTableRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As LoadSheetDataTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As LoadSheetDataTableRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class LoadSheetDataTableDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "LoadSheetDataTable"
            Me.InitClass
        End Sub

        Public ReadOnly Property LoadDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLoadDate
            End Get
        End Property

        Public ReadOnly Property ShipDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipDate
            End Get
        End Property

        Public ReadOnly Property TrackNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackNumber
            End Get
        End Property

        Public ReadOnly Property SealNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSealNumber
            End Get
        End Property

        Public ReadOnly Property ShipMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipMethod
            End Get
        End Property

        Public ReadOnly Property TotalCubesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCubes
            End Get
        End Property

        Public ReadOnly Property TotalWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalWeight
            End Get
        End Property

        Public ReadOnly Property TotalPiecesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPieces
            End Get
        End Property

        Public ReadOnly Property PrePaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrePaid
            End Get
        End Property

        Public ReadOnly Property LoadItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLoadItemID
            End Get
        End Property

        Public ReadOnly Property StopNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStopNumber
            End Get
        End Property

        Public ReadOnly Property LoadQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLoadQty
            End Get
        End Property

        Public ReadOnly Property OrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderID
            End Get
        End Property

        Public ReadOnly Property RowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRow
            End Get
        End Property

        Public ReadOnly Property ItemNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName
            End Get
        End Property

        Public ReadOnly Property Size1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize1
            End Get
        End Property

        Public ReadOnly Property Size2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize2
            End Get
        End Property

        Public ReadOnly Property ColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColor
            End Get
        End Property

        Public ReadOnly Property ItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemID
            End Get
        End Property

        Public ReadOnly Property Size1IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize1ID
            End Get
        End Property

        Public ReadOnly Property Size2IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize2ID
            End Get
        End Property

        Public ReadOnly Property ColorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColorID
            End Get
        End Property

        Public ReadOnly Property CustomerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerName
            End Get
        End Property

        Public ReadOnly Property ShipToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipTo
            End Get
        End Property

        Public ReadOnly Property ShipToAddress1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToAddress1
            End Get
        End Property

        Public ReadOnly Property ShipToAddress2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToAddress2
            End Get
        End Property

        Public ReadOnly Property ShipToCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToCity
            End Get
        End Property

        Public ReadOnly Property ShipToStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipToState
            End Get
        End Property

    End Class

    Partial Public Class LoadSheetDataTableRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLoadSheetDataTable = CType(Me.Table,LoadSheetDataTableDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class WarehouseZonesDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of WarehouseZonesDataTableRow)

        Public ReadOnly Property PlantNameColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ZoneNameColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property EnteredByColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property EnteredDateColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property EditedByColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property EditedDateColumn() As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "WarehouseZonesDataTable"
            Me._PlantNameColumn = MyBase.Columns.Add("PlantName", GetType(String))
            Me._ZoneNameColumn = MyBase.Columns.Add("ZoneName", GetType(String))
            Me._DescriptionColumn = MyBase.Columns.Add("Description", GetType(String))
            Me._UnitsColumn = MyBase.Columns.Add("Units", GetType(Double))
            Me._EnteredByColumn = MyBase.Columns.Add("EnteredBy", GetType(String))
            Me._EnteredDateColumn = MyBase.Columns.Add("EnteredDate", GetType(Date))
            Me._EditedByColumn = MyBase.Columns.Add("EditedBy", GetType(String))
            Me._EditedDateColumn = MyBase.Columns.Add("EditedDate", GetType(Date))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WarehouseZonesDataTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WarehouseZonesDataTableRow)
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class LoadSheetWithSNDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of LoadSheetWithSNDataTableRow)

        Public ReadOnly Property LoadIDColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property LoadDateColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipDateColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property TrackNumberColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property SealNumberColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipMethodColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property TotalCubesColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property TotalWeightColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property TotalPiecesColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property PrePaidColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property LoadItemIDColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property StopNumberColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property LoadQtyColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ProdQtyColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property OrderIDColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property RowColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ItemNameColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property Size1Column() As Global.System.Data.DataColumn

        Public ReadOnly Property Size2Column() As Global.System.Data.DataColumn

        Public ReadOnly Property ColorColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ItemIDColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property Size1IDColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property Size2IDColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ColorIDColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property CustomerNameColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToAddress1Column() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToAddress2Column() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToCityColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToStateColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToZipColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToPhone1Column() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToPhone2Column() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToCellColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToFaxColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ShipToEmailColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property OrderNumberColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property OrderDateColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property SNColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property LoadWarehouseLocationColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property WarehouseLocationColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ScannedDateColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ScannedLineColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property LoadSNScanDateColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property LoadSNScanByColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property LoadSNEmployeeBadgeeColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property ScheduleDate2Column() As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "LoadSheetWithSNDataTable"
            Me._LoadIDColumn = MyBase.Columns.Add("LoadID", GetType(Long))
            Me._LoadDateColumn = MyBase.Columns.Add("LoadDate", GetType(Date))
            Me._ShipDateColumn = MyBase.Columns.Add("ShipDate", GetType(Date))
            Me._TrackNumberColumn = MyBase.Columns.Add("TrackNumber", GetType(String))
            Me._SealNumberColumn = MyBase.Columns.Add("SealNumber", GetType(String))
            Me._ShipMethodColumn = MyBase.Columns.Add("ShipMethod", GetType(String))
            Me._TotalCubesColumn = MyBase.Columns.Add("TotalCubes", GetType(Double))
            Me._TotalWeightColumn = MyBase.Columns.Add("TotalWeight", GetType(Double))
            Me._TotalPiecesColumn = MyBase.Columns.Add("TotalPieces", GetType(Double))
            Me._PrePaidColumn = MyBase.Columns.Add("PrePaid", GetType(Boolean))
            Me._LoadItemIDColumn = MyBase.Columns.Add("LoadItemID", GetType(Long))
            Me._StopNumberColumn = MyBase.Columns.Add("StopNumber", GetType(String))
            Me._LoadQtyColumn = MyBase.Columns.Add("LoadQty", GetType(Double))
            Me._ProdQtyColumn = MyBase.Columns.Add("ProdQty", GetType(Integer))
            Me._OrderIDColumn = MyBase.Columns.Add("OrderID", GetType(Long))
            Me._RowColumn = MyBase.Columns.Add("Row", GetType(Long))
            Me._ItemNameColumn = MyBase.Columns.Add("ItemName", GetType(String))
            Me._Size1Column = MyBase.Columns.Add("Size1", GetType(String))
            Me._Size2Column = MyBase.Columns.Add("Size2", GetType(String))
            Me._ColorColumn = MyBase.Columns.Add("Color", GetType(String))
            Me._ItemIDColumn = MyBase.Columns.Add("ItemID", GetType(Long))
            Me._Size1IDColumn = MyBase.Columns.Add("Size1ID", GetType(Long))
            Me._Size2IDColumn = MyBase.Columns.Add("Size2ID", GetType(Long))
            Me._ColorIDColumn = MyBase.Columns.Add("ColorID", GetType(Long))
            Me._CustomerNameColumn = MyBase.Columns.Add("CustomerName", GetType(String))
            Me._ShipToColumn = MyBase.Columns.Add("ShipTo", GetType(String))
            Me._ShipToAddress1Column = MyBase.Columns.Add("ShipToAddress1", GetType(String))
            Me._ShipToAddress2Column = MyBase.Columns.Add("ShipToAddress2", GetType(String))
            Me._ShipToCityColumn = MyBase.Columns.Add("ShipToCity", GetType(String))
            Me._ShipToStateColumn = MyBase.Columns.Add("ShipToState", GetType(String))
            Me._ShipToZipColumn = MyBase.Columns.Add("ShipToZip", GetType(String))
            Me._ShipToPhone1Column = MyBase.Columns.Add("ShipToPhone1", GetType(String))
            Me._ShipToPhone2Column = MyBase.Columns.Add("ShipToPhone2", GetType(String))
            Me._ShipToCellColumn = MyBase.Columns.Add("ShipToCell", GetType(String))
            Me._ShipToFaxColumn = MyBase.Columns.Add("ShipToFax", GetType(String))
            Me._ShipToEmailColumn = MyBase.Columns.Add("ShipToEmail", GetType(String))
            Me._OrderNumberColumn = MyBase.Columns.Add("OrderNumber", GetType(String))
            Me._OrderDateColumn = MyBase.Columns.Add("OrderDate", GetType(Date))
            Me._SNColumn = MyBase.Columns.Add("SN", GetType(Long))
            Me._LoadWarehouseLocationColumn = MyBase.Columns.Add("LoadWarehouseLocation", GetType(String))
            Me._WarehouseLocationColumn = MyBase.Columns.Add("WarehouseLocation", GetType(String))
            Me._ScannedDateColumn = MyBase.Columns.Add("ScannedDate", GetType(Date))
            Me._ScannedLineColumn = MyBase.Columns.Add("ScannedLine", GetType(String))
            Me._LoadSNScanDateColumn = MyBase.Columns.Add("LoadSNScanDate", GetType(Date))
            Me._LoadSNScanByColumn = MyBase.Columns.Add("LoadSNScanBy", GetType(String))
            Me._LoadSNEmployeeBadgeeColumn = MyBase.Columns.Add("LoadSNEmployeeBadgee", GetType(String))
            Me._ScheduleDate2Column = MyBase.Columns.Add("ScheduleDate2", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LoadSheetWithSNDataTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LoadSheetWithSNDataTableRow)
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class WarehouseFinishedGoodsByLocationDataTableDataTable
        Inherits Global.System.Data.DataTable

        Public ReadOnly Property WarehouseLocationColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property PiecesColumn() As Global.System.Data.DataColumn

        Public ReadOnly Property RKColumn() As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "WarehouseFinishedGoodsByLocationDataTable"
            Me._WarehouseLocationColumn = MyBase.Columns.Add("WarehouseLocation", GetType(String))
            Me._PiecesColumn = MyBase.Columns.Add("Pieces", GetType(Double))
            Me._RKColumn = MyBase.Columns.Add("RK", GetType(String))
        End Sub
    End Class

    Partial Public Class WarehouseFinishedGoodsByLocationDataTableRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWarehouseFinishedGoodsByLocationDataTable = CType(Me.Table,WarehouseFinishedGoodsByLocationDataTableDataTable)
        End Sub
    End Class

End Class
