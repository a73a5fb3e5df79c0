Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsEmployeeProductionPay
    Inherits Global.System.Data.DataSet
    
    Private tableEmployeeListingDataTable As EmployeeListingDataTableDataTable
    
    Private tableEmployeeProductionPaySummaryDataTable As EmployeeProductionPaySummaryDataTableDataTable
    
    Private tableEmployeeProductionPayKronosExportDataTable As EmployeeProductionPayKronosExportDataTableDataTable
    
    Private tableEmployeeProductionPayKronosDataDataTable As EmployeeProductionPayKronosDataDataTableDataTable
    
    Private tableEmployeeProductionPayDataTable As EmployeeProductionPayDataTableDataTable
    
    Private tableEmployeeProductionPayKronosExportKronosDataDataTable As EmployeeProductionPayKronosExportKronosDataDataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsEmployeeProductionPay"
        Me.tableEmployeeListingDataTable = New EmployeeListingDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeListingDataTable)
        Me.tableEmployeeProductionPaySummaryDataTable = New EmployeeProductionPaySummaryDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeProductionPaySummaryDataTable)
        Me.tableEmployeeProductionPayKronosExportDataTable = New EmployeeProductionPayKronosExportDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeProductionPayKronosExportDataTable)
        Me.tableEmployeeProductionPayKronosDataDataTable = New EmployeeProductionPayKronosDataDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeProductionPayKronosDataDataTable)
        Me.tableEmployeeProductionPayDataTable = New EmployeeProductionPayDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeProductionPayDataTable)
        Me.tableEmployeeProductionPayKronosExportKronosDataDataTable = New EmployeeProductionPayKronosExportKronosDataDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable)
    End Sub
    
    Public ReadOnly Property EmployeeListingDataTable() As EmployeeListingDataTableDataTable
        Get
            Return Me.tableEmployeeListingDataTable
        End Get
    End Property
    
    Public ReadOnly Property EmployeeProductionPaySummaryDataTable() As EmployeeProductionPaySummaryDataTableDataTable
        Get
            Return Me.tableEmployeeProductionPaySummaryDataTable
        End Get
    End Property
    
    Public ReadOnly Property EmployeeProductionPayKronosExportDataTable() As EmployeeProductionPayKronosExportDataTableDataTable
        Get
            Return Me.tableEmployeeProductionPayKronosExportDataTable
        End Get
    End Property
    
    Public ReadOnly Property EmployeeProductionPayKronosDataDataTable() As EmployeeProductionPayKronosDataDataTableDataTable
        Get
            Return Me.tableEmployeeProductionPayKronosDataDataTable
        End Get
    End Property
    
    Public ReadOnly Property EmployeeProductionPayDataTable() As EmployeeProductionPayDataTableDataTable
        Get
            Return Me.tableEmployeeProductionPayDataTable
        End Get
    End Property
    
    Public ReadOnly Property EmployeeProductionPayKronosExportKronosDataDataTable() As EmployeeProductionPayKronosExportKronosDataDataTableDataTable
        Get
            Return Me.tableEmployeeProductionPayKronosExportKronosDataDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeListingDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeListingDataTableRow)
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnJobTitle As Global.System.Data.DataColumn
        Private columnBaseRatePerHour As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnPlantName As Global.System.Data.DataColumn
        Private columnProductionAmount As Global.System.Data.DataColumn
        Private columnBasePlusProduction As Global.System.Data.DataColumn
        Private columnProductionEmployee As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeListingDataTable"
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
        
        Public ReadOnly Property PlantNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlantName
            End Get
        End Property
        
        Public ReadOnly Property ProductionAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionAmount
            End Get
        End Property
        
        Public ReadOnly Property BasePlusProductionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasePlusProduction
            End Get
        End Property
        
        Public ReadOnly Property ProductionEmployeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionEmployee
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeeListingDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeeListingDataTableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnEmployeeID = New Global.System.Data.DataColumn("EmployeeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeID)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnJobTitle = New Global.System.Data.DataColumn("JobTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobTitle)
            Me.columnBaseRatePerHour = New Global.System.Data.DataColumn("BaseRatePerHour", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseRatePerHour)
            Me.columnLineName = New Global.System.Data.DataColumn("LineName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineName)
            Me.columnDepartmentName = New Global.System.Data.DataColumn("DepartmentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentName)
            Me.columnSupervisorName = New Global.System.Data.DataColumn("SupervisorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupervisorName)
            Me.columnPlantName = New Global.System.Data.DataColumn("PlantName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlantName)
            Me.columnProductionAmount = New Global.System.Data.DataColumn("ProductionAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionAmount)
            Me.columnBasePlusProduction = New Global.System.Data.DataColumn("BasePlusProduction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasePlusProduction)
            Me.columnProductionEmployee = New Global.System.Data.DataColumn("ProductionEmployee", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionEmployee)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeListingDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeListingDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeProductionPaySummaryDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeProductionPaySummaryDataTableRow)
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnBaseRatePerHour As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnBasePlusProduction As Global.System.Data.DataColumn
        Private columnDayHours As Global.System.Data.DataColumn
        Private columnProductionAmount As Global.System.Data.DataColumn
        Private columnAverageRatePerHourTotal As Global.System.Data.DataColumn
        Private columnOTPay2 As Global.System.Data.DataColumn
        Private columnCalcOTRate As Global.System.Data.DataColumn
        Private columnJobTitle As Global.System.Data.DataColumn
        Private columnProductionEmployee As Global.System.Data.DataColumn
        Private columnPlantName As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeProductionPaySummaryDataTable"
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
        
        Public ReadOnly Property BaseRatePerHourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseRatePerHour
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
        
        Public ReadOnly Property BasePlusProductionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasePlusProduction
            End Get
        End Property
        
        Public ReadOnly Property DayHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayHours
            End Get
        End Property
        
        Public ReadOnly Property ProductionAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionAmount
            End Get
        End Property
        
        Public ReadOnly Property AverageRatePerHourTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAverageRatePerHourTotal
            End Get
        End Property
        
        Public ReadOnly Property OTPay2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTPay2
            End Get
        End Property
        
        Public ReadOnly Property CalcOTRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalcOTRate
            End Get
        End Property
        
        Public ReadOnly Property JobTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJobTitle
            End Get
        End Property
        
        Public ReadOnly Property ProductionEmployeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionEmployee
            End Get
        End Property
        
        Public ReadOnly Property PlantNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlantName
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeeProductionPaySummaryDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeeProductionPaySummaryDataTableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnEmployeeID = New Global.System.Data.DataColumn("EmployeeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeID)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnBaseRatePerHour = New Global.System.Data.DataColumn("BaseRatePerHour", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseRatePerHour)
            Me.columnLineName = New Global.System.Data.DataColumn("LineName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineName)
            Me.columnDepartmentName = New Global.System.Data.DataColumn("DepartmentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentName)
            Me.columnSupervisorName = New Global.System.Data.DataColumn("SupervisorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupervisorName)
            Me.columnBasePlusProduction = New Global.System.Data.DataColumn("BasePlusProduction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasePlusProduction)
            Me.columnDayHours = New Global.System.Data.DataColumn("DayHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayHours)
            Me.columnProductionAmount = New Global.System.Data.DataColumn("ProductionAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionAmount)
            Me.columnAverageRatePerHourTotal = New Global.System.Data.DataColumn("AverageRatePerHourTotal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAverageRatePerHourTotal)
            Me.columnOTPay2 = New Global.System.Data.DataColumn("OTPay2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTPay2)
            Me.columnCalcOTRate = New Global.System.Data.DataColumn("CalcOTRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalcOTRate)
            Me.columnJobTitle = New Global.System.Data.DataColumn("JobTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobTitle)
            Me.columnProductionEmployee = New Global.System.Data.DataColumn("ProductionEmployee", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionEmployee)
            Me.columnPlantName = New Global.System.Data.DataColumn("PlantName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlantName)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeProductionPaySummaryDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeProductionPaySummaryDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeProductionPayKronosExportDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeProductionPayKronosExportDataTableRow)
        
        Private columnEmployee_ID As Global.System.Data.DataColumn
        Private columnEIN_Name As Global.System.Data.DataColumn
        Private columnCounter_Name As Global.System.Data.DataColumn
        Private columnRecord_Date As Global.System.Data.DataColumn
        Private columnOperation As Global.System.Data.DataColumn
        Private columnValue As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeProductionPayKronosExportDataTable"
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
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeeProductionPayKronosExportDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeeProductionPayKronosExportDataTableRow)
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
            Return New EmployeeProductionPayKronosExportDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeProductionPayKronosExportDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeProductionPayKronosDataDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeProductionPayKronosDataDataTableRow)
        
        Private columnID As Global.System.Data.DataColumn
        Private columnPunchDate As Global.System.Data.DataColumn
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnBaseRatePerHour As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnDayHours As Global.System.Data.DataColumn
        Private columnProductionAmount As Global.System.Data.DataColumn
        Private columnBasePlusProduction As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeProductionPayKronosDataDataTable"
            Me.InitClass
        End Sub
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property PunchDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPunchDate
            End Get
        End Property
        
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
        
        Public ReadOnly Property BaseRatePerHourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseRatePerHour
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
        
        Public ReadOnly Property DayHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayHours
            End Get
        End Property
        
        Public ReadOnly Property ProductionAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionAmount
            End Get
        End Property
        
        Public ReadOnly Property BasePlusProductionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasePlusProduction
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeeProductionPayKronosDataDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeeProductionPayKronosDataDataTableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnPunchDate = New Global.System.Data.DataColumn("PunchDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPunchDate)
            Me.columnEmployeeID = New Global.System.Data.DataColumn("EmployeeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeID)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnBaseRatePerHour = New Global.System.Data.DataColumn("BaseRatePerHour", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseRatePerHour)
            Me.columnLineName = New Global.System.Data.DataColumn("LineName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineName)
            Me.columnDepartmentName = New Global.System.Data.DataColumn("DepartmentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentName)
            Me.columnSupervisorName = New Global.System.Data.DataColumn("SupervisorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupervisorName)
            Me.columnDayHours = New Global.System.Data.DataColumn("DayHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayHours)
            Me.columnProductionAmount = New Global.System.Data.DataColumn("ProductionAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionAmount)
            Me.columnBasePlusProduction = New Global.System.Data.DataColumn("BasePlusProduction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasePlusProduction)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeProductionPayKronosDataDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeProductionPayKronosDataDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeProductionPayDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeProductionPayDataTableRow)
        
        Private columnPunchDate As Global.System.Data.DataColumn
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnJobTitle As Global.System.Data.DataColumn
        Private columnBaseRatePerHour As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnBasePlusProduction As Global.System.Data.DataColumn
        Private columnDayHours As Global.System.Data.DataColumn
        Private columnProductionAmount As Global.System.Data.DataColumn
        Private columnAverageRatePerHour As Global.System.Data.DataColumn
        Private columnProductionEmployee As Global.System.Data.DataColumn
        Private columnPlantName As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeProductionPayDataTable"
            Me.InitClass
        End Sub
        
        Public ReadOnly Property PunchDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPunchDate
            End Get
        End Property
        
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
        
        Public ReadOnly Property BasePlusProductionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasePlusProduction
            End Get
        End Property
        
        Public ReadOnly Property DayHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayHours
            End Get
        End Property
        
        Public ReadOnly Property ProductionAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionAmount
            End Get
        End Property
        
        Public ReadOnly Property AverageRatePerHourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAverageRatePerHour
            End Get
        End Property
        
        Public ReadOnly Property ProductionEmployeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionEmployee
            End Get
        End Property
        
        Public ReadOnly Property PlantNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlantName
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeeProductionPayDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeeProductionPayDataTableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnPunchDate = New Global.System.Data.DataColumn("PunchDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPunchDate)
            Me.columnEmployeeID = New Global.System.Data.DataColumn("EmployeeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeID)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnJobTitle = New Global.System.Data.DataColumn("JobTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobTitle)
            Me.columnBaseRatePerHour = New Global.System.Data.DataColumn("BaseRatePerHour", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseRatePerHour)
            Me.columnLineName = New Global.System.Data.DataColumn("LineName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineName)
            Me.columnDepartmentName = New Global.System.Data.DataColumn("DepartmentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentName)
            Me.columnSupervisorName = New Global.System.Data.DataColumn("SupervisorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupervisorName)
            Me.columnBasePlusProduction = New Global.System.Data.DataColumn("BasePlusProduction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasePlusProduction)
            Me.columnDayHours = New Global.System.Data.DataColumn("DayHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayHours)
            Me.columnProductionAmount = New Global.System.Data.DataColumn("ProductionAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionAmount)
            Me.columnAverageRatePerHour = New Global.System.Data.DataColumn("AverageRatePerHour", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAverageRatePerHour)
            Me.columnProductionEmployee = New Global.System.Data.DataColumn("ProductionEmployee", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionEmployee)
            Me.columnPlantName = New Global.System.Data.DataColumn("PlantName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlantName)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeProductionPayDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeProductionPayDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeProductionPayKronosExportKronosDataDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeProductionPayKronosExportKronosDataDataTableRow)
        
        Private columnEmployee_ID As Global.System.Data.DataColumn
        Private columnEIN_Name As Global.System.Data.DataColumn
        Private columnCounter_Name As Global.System.Data.DataColumn
        Private columnRecord_Date As Global.System.Data.DataColumn
        Private columnOperation As Global.System.Data.DataColumn
        Private columnValue As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeProductionPayKronosExportKronosDataDataTable"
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
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeeProductionPayKronosExportKronosDataDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeeProductionPayKronosExportKronosDataDataTableRow)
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
            Return New EmployeeProductionPayKronosExportKronosDataDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeProductionPayKronosExportKronosDataDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeListingDataTableRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeListingDataTable = CType(Me.Table,EmployeeListingDataTableDataTable)
        End Sub
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property JobTitle() As String
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.JobTitleColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.JobTitleColumn) = value
            End Set
        End Property
        
        Public Property BaseRatePerHour() As Double
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.BaseRatePerHourColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.BaseRatePerHourColumn) = value
            End Set
        End Property
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property SupervisorName() As String
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.SupervisorNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.SupervisorNameColumn) = value
            End Set
        End Property
        
        Public Property PlantName() As String
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.PlantNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.PlantNameColumn) = value
            End Set
        End Property
        
        Public Property ProductionAmount() As Double
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.ProductionAmountColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.ProductionAmountColumn) = value
            End Set
        End Property
        
        Public Property BasePlusProduction() As Boolean
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.BasePlusProductionColumn),Boolean)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.BasePlusProductionColumn) = value
            End Set
        End Property
        
        Public Property ProductionEmployee() As Boolean
            Get
                Return CType(Me(Me.tableEmployeeListingDataTable.ProductionEmployeeColumn),Boolean)
            End Get
            Set
                Me(Me.tableEmployeeListingDataTable.ProductionEmployeeColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeProductionPayKronosExportDataTableRow
        Inherits Global.System.Data.DataRow
        
        Public Property Record_Date() As Date
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosExportDataTable.Record_DateColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosExportDataTable.Record_DateColumn) = value
            End Set
        End Property
        
        Public Property Operation() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosExportDataTable.OperationColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosExportDataTable.OperationColumn) = value
            End Set
        End Property
        
        Public Property Value() As Double
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosExportDataTable.ValueColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosExportDataTable.ValueColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeProductionPayKronosDataDataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeeProductionPayKronosDataDataTable As EmployeeProductionPayKronosDataDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeProductionPayKronosDataDataTable = CType(Me.Table,EmployeeProductionPayKronosDataDataTableDataTable)
        End Sub
        
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.IDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.IDColumn) = value
            End Set
        End Property
        
        Public Property PunchDate() As Date
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.PunchDateColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.PunchDateColumn) = value
            End Set
        End Property
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property BaseRatePerHour() As Double
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.BaseRatePerHourColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.BaseRatePerHourColumn) = value
            End Set
        End Property
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property SupervisorName() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.SupervisorNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.SupervisorNameColumn) = value
            End Set
        End Property
        
        Public Property DayHours() As Double
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.DayHoursColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.DayHoursColumn) = value
            End Set
        End Property
        
        Public Property ProductionAmount() As Double
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.ProductionAmountColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.ProductionAmountColumn) = value
            End Set
        End Property
        
        Public Property BasePlusProduction() As Boolean
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosDataDataTable.BasePlusProductionColumn),Boolean)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosDataDataTable.BasePlusProductionColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeProductionPayDataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeeProductionPayDataTable As EmployeeProductionPayDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeProductionPayDataTable = CType(Me.Table,EmployeeProductionPayDataTableDataTable)
        End Sub
        
        Public Property PunchDate() As Date
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.PunchDateColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.PunchDateColumn) = value
            End Set
        End Property
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property JobTitle() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.JobTitleColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.JobTitleColumn) = value
            End Set
        End Property
        
        Public Property BaseRatePerHour() As Double
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.BaseRatePerHourColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.BaseRatePerHourColumn) = value
            End Set
        End Property
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property SupervisorName() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.SupervisorNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.SupervisorNameColumn) = value
            End Set
        End Property
        
        Public Property BasePlusProduction() As Boolean
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.BasePlusProductionColumn),Boolean)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.BasePlusProductionColumn) = value
            End Set
        End Property
        
        Public Property DayHours() As Double
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.DayHoursColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.DayHoursColumn) = value
            End Set
        End Property
        
        Public Property ProductionAmount() As Double
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.ProductionAmountColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.ProductionAmountColumn) = value
            End Set
        End Property
        
        Public Property AverageRatePerHour() As Double
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.AverageRatePerHourColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.AverageRatePerHourColumn) = value
            End Set
        End Property
        
        Public Property ProductionEmployee() As Boolean
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.ProductionEmployeeColumn),Boolean)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.ProductionEmployeeColumn) = value
            End Set
        End Property
        
        Public Property PlantName() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayDataTable.PlantNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayDataTable.PlantNameColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeProductionPayKronosExportKronosDataDataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeeProductionPayKronosExportKronosDataDataTable As EmployeeProductionPayKronosExportKronosDataDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeProductionPayKronosExportKronosDataDataTable = CType(Me.Table,EmployeeProductionPayKronosExportKronosDataDataTableDataTable)
        End Sub
        
        Public Property Employee_ID() As Long
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.Employee_IDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.Employee_IDColumn) = value
            End Set
        End Property
        
        Public Property EIN_Name() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.EIN_NameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.EIN_NameColumn) = value
            End Set
        End Property
        
        Public Property Counter_Name() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.Counter_NameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.Counter_NameColumn) = value
            End Set
        End Property
        
        Public Property Record_Date() As Date
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.Record_DateColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.Record_DateColumn) = value
            End Set
        End Property
        
        Public Property Operation() As String
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.OperationColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.OperationColumn) = value
            End Set
        End Property
        
        Public Property Value() As Double
            Get
                Return CType(Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.ValueColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeProductionPayKronosExportKronosDataDataTable.ValueColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
