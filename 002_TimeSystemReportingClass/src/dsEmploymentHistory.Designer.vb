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
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmploymentHistoryReportDataTable"
            MyBase.Columns.Add("EmployeeID", GetType(Long))
            MyBase.Columns.Add("EmployeeName", GetType(String))
            MyBase.Columns.Add("LineName", GetType(String))
            MyBase.Columns.Add("DepartmentName", GetType(String))
            MyBase.Columns.Add("SupervisorName", GetType(String))
            MyBase.Columns.Add("InActive", GetType(Boolean))
            MyBase.Columns.Add("Action", GetType(String))
            MyBase.Columns.Add("ActionDate", GetType(Date))
            MyBase.Columns.Add("Notes", GetType(String))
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
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmploymentHistoryReport2DataTable"
            MyBase.Columns.Add("EmployeeID", GetType(Long))
            MyBase.Columns.Add("EmployeeName", GetType(String))
            MyBase.Columns.Add("LineName", GetType(String))
            MyBase.Columns.Add("DepartmentName", GetType(String))
            MyBase.Columns.Add("SupervisorName", GetType(String))
            MyBase.Columns.Add("InActive", GetType(Boolean))
            MyBase.Columns.Add("Hire1", GetType(Date))
            MyBase.Columns.Add("Term1", GetType(Date))
            MyBase.Columns.Add("Hire2", GetType(Date))
            MyBase.Columns.Add("Term2", GetType(Date))
            MyBase.Columns.Add("Hire3", GetType(Date))
            MyBase.Columns.Add("Term3", GetType(Date))
            MyBase.Columns.Add("Hire4", GetType(Date))
            MyBase.Columns.Add("Term4", GetType(Date))
            MyBase.Columns.Add("Hire5", GetType(Date))
            MyBase.Columns.Add("Term5", GetType(Date))
            MyBase.Columns.Add("Hire6", GetType(Date))
            MyBase.Columns.Add("Term6", GetType(Date))
            MyBase.Columns.Add("Hire7", GetType(Date))
            MyBase.Columns.Add("Term7", GetType(Date))
            MyBase.Columns.Add("JobTitle", GetType(String))
            MyBase.Columns.Add("BaseRatePerHour", GetType(Double))
            MyBase.Columns.Add("WriteUpDate4", GetType(Date))
            MyBase.Columns.Add("WriteUpBy4", GetType(String))
            MyBase.Columns.Add("WriteUpPoints4", GetType(Double))
            MyBase.Columns.Add("WriteUpDate8", GetType(Date))
            MyBase.Columns.Add("WriteUpBy8", GetType(String))
            MyBase.Columns.Add("WriteUpPoints8", GetType(Double))
            MyBase.Columns.Add("WriteUpDate10", GetType(Date))
            MyBase.Columns.Add("WriteUpBy10", GetType(String))
            MyBase.Columns.Add("WriteUpPoints10", GetType(Double))
            MyBase.Columns.Add("ProductionEmployee", GetType(Boolean))
            MyBase.Columns.Add("BasePlusProduction", GetType(Boolean))
            MyBase.Columns.Add("tmpSSN", GetType(String))
            MyBase.Columns.Add("PlantName", GetType(String))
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
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmploymentHistoryReport2DataTableRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
End Class
