Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsEmploymentHistory
    Inherits Global.System.Data.DataSet
    
    Private tableEmploymentHistoryReportDataTable As EmploymentHistoryReportDataTableDataTable
    
    Private tableEmploymentHistoryReport2DataTable As EmploymentHistoryReport2DataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsEmploymentHistory"
        Me.tableEmploymentHistoryReportDataTable = New EmploymentHistoryReportDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmploymentHistoryReportDataTable)
        Me.tableEmploymentHistoryReport2DataTable = New EmploymentHistoryReport2DataTableDataTable()
        MyBase.Tables.Add(Me.tableEmploymentHistoryReport2DataTable)
    End Sub
    
    Public ReadOnly Property EmploymentHistoryReportDataTable() As EmploymentHistoryReportDataTableDataTable
        Get
            Return Me.tableEmploymentHistoryReportDataTable
        End Get
    End Property
    
    Public ReadOnly Property EmploymentHistoryReport2DataTable() As EmploymentHistoryReport2DataTableDataTable
        Get
            Return Me.tableEmploymentHistoryReport2DataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmploymentHistoryReportDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmploymentHistoryReportDataTableRow)
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnInActive As Global.System.Data.DataColumn
        Private columnAction As Global.System.Data.DataColumn
        Private columnActionDate As Global.System.Data.DataColumn
        Private columnNotes As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmploymentHistoryReportDataTable"
            Me.InitClass
        End Sub
        
        Public ReadOnly Property EmployeeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeID
            End Get
        End Property
        
        Public ReadOnly Property EmployeeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeName
            End Get
        End Property
        
        Public ReadOnly Property LineNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineName
            End Get
        End Property
        
        Public ReadOnly Property DepartmentNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartmentName
            End Get
        End Property
        
        Public ReadOnly Property SupervisorNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupervisorName
            End Get
        End Property
        
        Public ReadOnly Property InActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInActive
            End Get
        End Property
        
        Public ReadOnly Property ActionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAction
            End Get
        End Property
        
        Public ReadOnly Property ActionDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActionDate
            End Get
        End Property
        
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmploymentHistoryReportDataTableRow
            Get
                Return CType(Me.Rows(index),EmploymentHistoryReportDataTableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnEmployeeID = New Global.System.Data.DataColumn("EmployeeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeID)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnLineName = New Global.System.Data.DataColumn("LineName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineName)
            Me.columnDepartmentName = New Global.System.Data.DataColumn("DepartmentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentName)
            Me.columnSupervisorName = New Global.System.Data.DataColumn("SupervisorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupervisorName)
            Me.columnInActive = New Global.System.Data.DataColumn("InActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInActive)
            Me.columnAction = New Global.System.Data.DataColumn("Action", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAction)
            Me.columnActionDate = New Global.System.Data.DataColumn("ActionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionDate)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmploymentHistoryReportDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmploymentHistoryReportDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmploymentHistoryReport2DataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmploymentHistoryReport2DataTableRow)
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnInActive As Global.System.Data.DataColumn
        Private columnHire1 As Global.System.Data.DataColumn
        Private columnTerm1 As Global.System.Data.DataColumn
        Private columnHire2 As Global.System.Data.DataColumn
        Private columnTerm2 As Global.System.Data.DataColumn
        Private columnHire3 As Global.System.Data.DataColumn
        Private columnTerm3 As Global.System.Data.DataColumn
        Private columnHire4 As Global.System.Data.DataColumn
        Private columnTerm4 As Global.System.Data.DataColumn
        Private columnHire5 As Global.System.Data.DataColumn
        Private columnTerm5 As Global.System.Data.DataColumn
        Private columnHire6 As Global.System.Data.DataColumn
        Private columnTerm6 As Global.System.Data.DataColumn
        Private columnHire7 As Global.System.Data.DataColumn
        Private columnTerm7 As Global.System.Data.DataColumn
        Private columnJobTitle As Global.System.Data.DataColumn
        Private columnBaseRatePerHour As Global.System.Data.DataColumn
        Private columnWriteUpDate4 As Global.System.Data.DataColumn
        Private columnWriteUpBy4 As Global.System.Data.DataColumn
        Private columnWriteUpPoints4 As Global.System.Data.DataColumn
        Private columnWriteUpDate8 As Global.System.Data.DataColumn
        Private columnWriteUpBy8 As Global.System.Data.DataColumn
        Private columnWriteUpPoints8 As Global.System.Data.DataColumn
        Private columnWriteUpDate10 As Global.System.Data.DataColumn
        Private columnWriteUpBy10 As Global.System.Data.DataColumn
        Private columnWriteUpPoints10 As Global.System.Data.DataColumn
        Private columnProductionEmployee As Global.System.Data.DataColumn
        Private columnBasePlusProduction As Global.System.Data.DataColumn
        Private columntmpSSN As Global.System.Data.DataColumn
        Private columnPlantName As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmploymentHistoryReport2DataTable"
            Me.InitClass
        End Sub
        
        Public ReadOnly Property EmployeeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeID
            End Get
        End Property
        
        Public ReadOnly Property EmployeeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeName
            End Get
        End Property
        
        Public ReadOnly Property LineNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineName
            End Get
        End Property
        
        Public ReadOnly Property DepartmentNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartmentName
            End Get
        End Property
        
        Public ReadOnly Property SupervisorNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupervisorName
            End Get
        End Property
        
        Public ReadOnly Property InActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInActive
            End Get
        End Property
        
        Public ReadOnly Property Hire1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHire1
            End Get
        End Property
        
        Public ReadOnly Property Term1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm1
            End Get
        End Property
        
        Public ReadOnly Property Hire2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHire2
            End Get
        End Property
        
        Public ReadOnly Property Term2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm2
            End Get
        End Property
        
        Public ReadOnly Property Hire3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHire3
            End Get
        End Property
        
        Public ReadOnly Property Term3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm3
            End Get
        End Property
        
        Public ReadOnly Property Hire4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHire4
            End Get
        End Property
        
        Public ReadOnly Property Term4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm4
            End Get
        End Property
        
        Public ReadOnly Property Hire5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHire5
            End Get
        End Property
        
        Public ReadOnly Property Term5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm5
            End Get
        End Property
        
        Public ReadOnly Property Hire6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHire6
            End Get
        End Property
        
        Public ReadOnly Property Term6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm6
            End Get
        End Property
        
        Public ReadOnly Property Hire7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHire7
            End Get
        End Property
        
        Public ReadOnly Property Term7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm7
            End Get
        End Property
        
        Public ReadOnly Property JobTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJobTitle
            End Get
        End Property
        
        Public ReadOnly Property BaseRatePerHourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseRatePerHour
            End Get
        End Property
        
        Public ReadOnly Property WriteUpDate4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWriteUpDate4
            End Get
        End Property
        
        Public ReadOnly Property WriteUpBy4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWriteUpBy4
            End Get
        End Property
        
        Public ReadOnly Property WriteUpPoints4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWriteUpPoints4
            End Get
        End Property
        
        Public ReadOnly Property WriteUpDate8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWriteUpDate8
            End Get
        End Property
        
        Public ReadOnly Property WriteUpBy8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWriteUpBy8
            End Get
        End Property
        
        Public ReadOnly Property WriteUpPoints8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWriteUpPoints8
            End Get
        End Property
        
        Public ReadOnly Property WriteUpDate10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWriteUpDate10
            End Get
        End Property
        
        Public ReadOnly Property WriteUpBy10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWriteUpBy10
            End Get
        End Property
        
        Public ReadOnly Property WriteUpPoints10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWriteUpPoints10
            End Get
        End Property
        
        Public ReadOnly Property ProductionEmployeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionEmployee
            End Get
        End Property
        
        Public ReadOnly Property BasePlusProductionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasePlusProduction
            End Get
        End Property
        
        Public ReadOnly Property tmpSSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntmpSSN
            End Get
        End Property
        
        Public ReadOnly Property PlantNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlantName
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmploymentHistoryReport2DataTableRow
            Get
                Return CType(Me.Rows(index),EmploymentHistoryReport2DataTableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnEmployeeID = New Global.System.Data.DataColumn("EmployeeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeID)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnLineName = New Global.System.Data.DataColumn("LineName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineName)
            Me.columnDepartmentName = New Global.System.Data.DataColumn("DepartmentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentName)
            Me.columnSupervisorName = New Global.System.Data.DataColumn("SupervisorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupervisorName)
            Me.columnInActive = New Global.System.Data.DataColumn("InActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInActive)
            Me.columnHire1 = New Global.System.Data.DataColumn("Hire1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHire1)
            Me.columnTerm1 = New Global.System.Data.DataColumn("Term1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm1)
            Me.columnHire2 = New Global.System.Data.DataColumn("Hire2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHire2)
            Me.columnTerm2 = New Global.System.Data.DataColumn("Term2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm2)
            Me.columnHire3 = New Global.System.Data.DataColumn("Hire3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHire3)
            Me.columnTerm3 = New Global.System.Data.DataColumn("Term3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm3)
            Me.columnHire4 = New Global.System.Data.DataColumn("Hire4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHire4)
            Me.columnTerm4 = New Global.System.Data.DataColumn("Term4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm4)
            Me.columnHire5 = New Global.System.Data.DataColumn("Hire5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHire5)
            Me.columnTerm5 = New Global.System.Data.DataColumn("Term5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm5)
            Me.columnHire6 = New Global.System.Data.DataColumn("Hire6", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHire6)
            Me.columnTerm6 = New Global.System.Data.DataColumn("Term6", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm6)
            Me.columnHire7 = New Global.System.Data.DataColumn("Hire7", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHire7)
            Me.columnTerm7 = New Global.System.Data.DataColumn("Term7", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm7)
            Me.columnJobTitle = New Global.System.Data.DataColumn("JobTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobTitle)
            Me.columnBaseRatePerHour = New Global.System.Data.DataColumn("BaseRatePerHour", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseRatePerHour)
            Me.columnWriteUpDate4 = New Global.System.Data.DataColumn("WriteUpDate4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWriteUpDate4)
            Me.columnWriteUpBy4 = New Global.System.Data.DataColumn("WriteUpBy4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWriteUpBy4)
            Me.columnWriteUpPoints4 = New Global.System.Data.DataColumn("WriteUpPoints4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWriteUpPoints4)
            Me.columnWriteUpDate8 = New Global.System.Data.DataColumn("WriteUpDate8", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWriteUpDate8)
            Me.columnWriteUpBy8 = New Global.System.Data.DataColumn("WriteUpBy8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWriteUpBy8)
            Me.columnWriteUpPoints8 = New Global.System.Data.DataColumn("WriteUpPoints8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWriteUpPoints8)
            Me.columnWriteUpDate10 = New Global.System.Data.DataColumn("WriteUpDate10", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWriteUpDate10)
            Me.columnWriteUpBy10 = New Global.System.Data.DataColumn("WriteUpBy10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWriteUpBy10)
            Me.columnWriteUpPoints10 = New Global.System.Data.DataColumn("WriteUpPoints10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWriteUpPoints10)
            Me.columnProductionEmployee = New Global.System.Data.DataColumn("ProductionEmployee", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionEmployee)
            Me.columnBasePlusProduction = New Global.System.Data.DataColumn("BasePlusProduction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasePlusProduction)
            Me.columntmpSSN = New Global.System.Data.DataColumn("tmpSSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntmpSSN)
            Me.columnPlantName = New Global.System.Data.DataColumn("PlantName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlantName)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmploymentHistoryReport2DataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmploymentHistoryReport2DataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmploymentHistoryReportDataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmploymentHistoryReportDataTable As EmploymentHistoryReportDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmploymentHistoryReportDataTable = CType(Me.Table,EmploymentHistoryReportDataTableDataTable)
        End Sub
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableEmploymentHistoryReportDataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReportDataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReportDataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReportDataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReportDataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReportDataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReportDataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReportDataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property SupervisorName() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReportDataTable.SupervisorNameColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReportDataTable.SupervisorNameColumn) = value
            End Set
        End Property
        
        Public Property InActive() As Boolean
            Get
                Return CType(Me(Me.tableEmploymentHistoryReportDataTable.InActiveColumn),Boolean)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReportDataTable.InActiveColumn) = value
            End Set
        End Property
        
        Public Property Action() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReportDataTable.ActionColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReportDataTable.ActionColumn) = value
            End Set
        End Property
        
        Public Property ActionDate() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReportDataTable.ActionDateColumn),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReportDataTable.ActionDateColumn) = value
            End Set
        End Property
        
        Public Property Notes() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReportDataTable.NotesColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReportDataTable.NotesColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmploymentHistoryReport2DataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmploymentHistoryReport2DataTable As EmploymentHistoryReport2DataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmploymentHistoryReport2DataTable = CType(Me.Table,EmploymentHistoryReport2DataTableDataTable)
        End Sub
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property SupervisorName() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.SupervisorNameColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.SupervisorNameColumn) = value
            End Set
        End Property
        
        Public Property InActive() As Boolean
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.InActiveColumn),Boolean)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.InActiveColumn) = value
            End Set
        End Property
        
        Public Property Hire1() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Hire1Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Hire1Column) = value
            End Set
        End Property
        
        Public Property Term1() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Term1Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Term1Column) = value
            End Set
        End Property
        
        Public Property Hire2() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Hire2Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Hire2Column) = value
            End Set
        End Property
        
        Public Property Term2() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Term2Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Term2Column) = value
            End Set
        End Property
        
        Public Property Hire3() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Hire3Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Hire3Column) = value
            End Set
        End Property
        
        Public Property Term3() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Term3Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Term3Column) = value
            End Set
        End Property
        
        Public Property Hire4() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Hire4Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Hire4Column) = value
            End Set
        End Property
        
        Public Property Term4() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Term4Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Term4Column) = value
            End Set
        End Property
        
        Public Property Hire5() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Hire5Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Hire5Column) = value
            End Set
        End Property
        
        Public Property Term5() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Term5Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Term5Column) = value
            End Set
        End Property
        
        Public Property Hire6() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Hire6Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Hire6Column) = value
            End Set
        End Property
        
        Public Property Term6() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Term6Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Term6Column) = value
            End Set
        End Property
        
        Public Property Hire7() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Hire7Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Hire7Column) = value
            End Set
        End Property
        
        Public Property Term7() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.Term7Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.Term7Column) = value
            End Set
        End Property
        
        Public Property JobTitle() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.JobTitleColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.JobTitleColumn) = value
            End Set
        End Property
        
        Public Property BaseRatePerHour() As Double
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.BaseRatePerHourColumn),Double)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.BaseRatePerHourColumn) = value
            End Set
        End Property
        
        Public Property WriteUpDate4() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpDate4Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpDate4Column) = value
            End Set
        End Property
        
        Public Property WriteUpBy4() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpBy4Column),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpBy4Column) = value
            End Set
        End Property
        
        Public Property WriteUpPoints4() As Double
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpPoints4Column),Double)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpPoints4Column) = value
            End Set
        End Property
        
        Public Property WriteUpDate8() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpDate8Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpDate8Column) = value
            End Set
        End Property
        
        Public Property WriteUpBy8() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpBy8Column),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpBy8Column) = value
            End Set
        End Property
        
        Public Property WriteUpPoints8() As Double
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpPoints8Column),Double)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpPoints8Column) = value
            End Set
        End Property
        
        Public Property WriteUpDate10() As Date
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpDate10Column),Date)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpDate10Column) = value
            End Set
        End Property
        
        Public Property WriteUpBy10() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpBy10Column),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpBy10Column) = value
            End Set
        End Property
        
        Public Property WriteUpPoints10() As Double
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpPoints10Column),Double)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.WriteUpPoints10Column) = value
            End Set
        End Property
        
        Public Property ProductionEmployee() As Boolean
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.ProductionEmployeeColumn),Boolean)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.ProductionEmployeeColumn) = value
            End Set
        End Property
        
        Public Property BasePlusProduction() As Boolean
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.BasePlusProductionColumn),Boolean)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.BasePlusProductionColumn) = value
            End Set
        End Property
        
        Public Property tmpSSN() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.tmpSSNColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.tmpSSNColumn) = value
            End Set
        End Property
        
        Public Property PlantName() As String
            Get
                Return CType(Me(Me.tableEmploymentHistoryReport2DataTable.PlantNameColumn),String)
            End Get
            Set
                Me(Me.tableEmploymentHistoryReport2DataTable.PlantNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
