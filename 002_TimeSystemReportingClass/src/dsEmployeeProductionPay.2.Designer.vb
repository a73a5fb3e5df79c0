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
        
        Private columnProductionAmount As Global.System.Data.DataColumn
        Private columnBasePlusProduction As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeListingDataTable"
            Me.InitClass
        End Sub
        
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
        
        Private Sub InitClass()
            MyBase.Columns.Add("EmployeeID", GetType(Long))
            MyBase.Columns.Add("EmployeeName", GetType(String))
            MyBase.Columns.Add("JobTitle", GetType(String))
            MyBase.Columns.Add("BaseRatePerHour", GetType(Double))
            MyBase.Columns.Add("LineName", GetType(String))
            MyBase.Columns.Add("DepartmentName", GetType(String))
            MyBase.Columns.Add("SupervisorName", GetType(String))
            MyBase.Columns.Add("PlantName", GetType(String))
            Me.columnProductionAmount = New Global.System.Data.DataColumn("ProductionAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionAmount)
            Me.columnBasePlusProduction = New Global.System.Data.DataColumn("BasePlusProduction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasePlusProduction)
            MyBase.Columns.Add("ProductionEmployee", GetType(Boolean))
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
        
        Private Sub InitClass()
            Me.columnEmployee_ID = New Global.System.Data.DataColumn("Employee_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployee_ID)
            Me.columnEIN_Name = New Global.System.Data.DataColumn("EIN_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEIN_Name)
            Me.columnCounter_Name = New Global.System.Data.DataColumn("Counter_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCounter_Name)
            MyBase.Columns.Add("Record_Date", GetType(Date))
            MyBase.Columns.Add("Operation", GetType(String))
            MyBase.Columns.Add("Value", GetType(Double))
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
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeProductionPayKronosDataDataTable"
            MyBase.Columns.Add("ID", GetType(Long))
            MyBase.Columns.Add("PunchDate", GetType(Date))
            MyBase.Columns.Add("EmployeeID", GetType(Long))
            MyBase.Columns.Add("EmployeeName", GetType(String))
            MyBase.Columns.Add("BaseRatePerHour", GetType(Double))
            MyBase.Columns.Add("LineName", GetType(String))
            MyBase.Columns.Add("DepartmentName", GetType(String))
            MyBase.Columns.Add("SupervisorName", GetType(String))
            MyBase.Columns.Add("DayHours", GetType(Double))
            MyBase.Columns.Add("ProductionAmount", GetType(Double))
            MyBase.Columns.Add("BasePlusProduction", GetType(Boolean))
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
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeProductionPayDataTable"
            MyBase.Columns.Add("PunchDate", GetType(Date))
            MyBase.Columns.Add("EmployeeID", GetType(Long))
            MyBase.Columns.Add("EmployeeName", GetType(String))
            MyBase.Columns.Add("JobTitle", GetType(String))
            MyBase.Columns.Add("BaseRatePerHour", GetType(Double))
            MyBase.Columns.Add("LineName", GetType(String))
            MyBase.Columns.Add("DepartmentName", GetType(String))
            MyBase.Columns.Add("SupervisorName", GetType(String))
            MyBase.Columns.Add("BasePlusProduction", GetType(Boolean))
            MyBase.Columns.Add("DayHours", GetType(Double))
            MyBase.Columns.Add("ProductionAmount", GetType(Double))
            MyBase.Columns.Add("AverageRatePerHour", GetType(Double))
            MyBase.Columns.Add("ProductionEmployee", GetType(Boolean))
            MyBase.Columns.Add("PlantName", GetType(String))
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
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeProductionPayKronosExportKronosDataDataTable"
            MyBase.Columns.Add("Employee_ID", GetType(Long))
            MyBase.Columns.Add("EIN_Name", GetType(String))
            MyBase.Columns.Add("Counter_Name", GetType(String))
            MyBase.Columns.Add("Record_Date", GetType(Date))
            MyBase.Columns.Add("Operation", GetType(String))
            MyBase.Columns.Add("Value", GetType(Double))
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
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeProductionPayKronosDataDataTableRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeProductionPayDataTableRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeProductionPayKronosExportKronosDataDataTableRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
End Class
