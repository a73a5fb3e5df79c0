Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsKronosDataExport
    Inherits Global.System.Data.DataSet
    
    Private tableKronosExportDataTable As KronosExportDataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsKronosDataExport"
        Me.tableKronosExportDataTable = New KronosExportDataTableDataTable()
        MyBase.Tables.Add(Me.tableKronosExportDataTable)
    End Sub
    
    Public ReadOnly Property KronosExportDataTable() As KronosExportDataTableDataTable
        Get
            Return Me.tableKronosExportDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class KronosExportDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of KronosExportDataTableRow)
        
        Private columnEmployee_ID As Global.System.Data.DataColumn
        Private columnEIN_Name As Global.System.Data.DataColumn
        Private columnCounter_Name As Global.System.Data.DataColumn
        Private columnRecord_Date As Global.System.Data.DataColumn
        Private columnOperation As Global.System.Data.DataColumn
        Private columnValue As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "KronosExportDataTable"
            Me.InitClass
        End Sub
        
        Public ReadOnly Property Employee_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployee_ID
            End Get
        End Property
        
        Public ReadOnly Property EIN_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEIN_Name
            End Get
        End Property
        
        Public ReadOnly Property Counter_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCounter_Name
            End Get
        End Property
        
        Public ReadOnly Property Record_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecord_Date
            End Get
        End Property
        
        Public ReadOnly Property OperationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperation
            End Get
        End Property
        
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As KronosExportDataTableRow
            Get
                Return CType(Me.Rows(index),KronosExportDataTableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnEmployee_ID = New Global.System.Data.DataColumn("Employee_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployee_ID)
            Me.columnEIN_Name = New Global.System.Data.DataColumn("EIN_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEIN_Name)
            Me.columnCounter_Name = New Global.System.Data.DataColumn("Counter_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCounter_Name)
            Me.columnRecord_Date = New Global.System.Data.DataColumn("Record_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecord_Date)
            Me.columnOperation = New Global.System.Data.DataColumn("Operation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperation)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New KronosExportDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(KronosExportDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class KronosExportDataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableKronosExportDataTable As KronosExportDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableKronosExportDataTable = CType(Me.Table,KronosExportDataTableDataTable)
        End Sub
        
        Public Property Employee_ID() As Long
            Get
                Return CType(Me(Me.tableKronosExportDataTable.Employee_IDColumn),Long)
            End Get
            Set
                Me(Me.tableKronosExportDataTable.Employee_IDColumn) = value
            End Set
        End Property
        
        Public Property EIN_Name() As String
            Get
                Return CType(Me(Me.tableKronosExportDataTable.EIN_NameColumn),String)
            End Get
            Set
                Me(Me.tableKronosExportDataTable.EIN_NameColumn) = value
            End Set
        End Property
        
        Public Property Counter_Name() As String
            Get
                Return CType(Me(Me.tableKronosExportDataTable.Counter_NameColumn),String)
            End Get
            Set
                Me(Me.tableKronosExportDataTable.Counter_NameColumn) = value
            End Set
        End Property
        
        Public Property Record_Date() As Date
            Get
                Return CType(Me(Me.tableKronosExportDataTable.Record_DateColumn),Date)
            End Get
            Set
                Me(Me.tableKronosExportDataTable.Record_DateColumn) = value
            End Set
        End Property
        
        Public Property Operation() As String
            Get
                Return CType(Me(Me.tableKronosExportDataTable.OperationColumn),String)
            End Get
            Set
                Me(Me.tableKronosExportDataTable.OperationColumn) = value
            End Set
        End Property
        
        Public Property Value() As Double
            Get
                Return CType(Me(Me.tableKronosExportDataTable.ValueColumn),Double)
            End Get
            Set
                Me(Me.tableKronosExportDataTable.ValueColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
