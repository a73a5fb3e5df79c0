Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsEmployeePerfectAttendance
    Inherits Global.System.Data.DataSet
    
    Private tableEmployeePerfectAttendanceDataTable As EmployeePerfectAttendanceDataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsEmployeePerfectAttendance"
        Me.tableEmployeePerfectAttendanceDataTable = New EmployeePerfectAttendanceDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeePerfectAttendanceDataTable)
    End Sub
    
    Public ReadOnly Property EmployeePerfectAttendanceDataTable() As EmployeePerfectAttendanceDataTableDataTable
        Get
            Return Me.tableEmployeePerfectAttendanceDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeePerfectAttendanceDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeePerfectAttendanceDataTableRow)
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnPlantName As Global.System.Data.DataColumn
        Private columnDaysWorked As Global.System.Data.DataColumn
        Private columnTotalHours As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeePerfectAttendanceDataTable"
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
        
        Public ReadOnly Property PlantNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlantName
            End Get
        End Property
        
        Public ReadOnly Property DaysWorkedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaysWorked
            End Get
        End Property
        
        Public ReadOnly Property TotalHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalHours
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeePerfectAttendanceDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeePerfectAttendanceDataTableRow)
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
            Me.columnPlantName = New Global.System.Data.DataColumn("PlantName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlantName)
            Me.columnDaysWorked = New Global.System.Data.DataColumn("DaysWorked", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDaysWorked)
            Me.columnTotalHours = New Global.System.Data.DataColumn("TotalHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalHours)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeePerfectAttendanceDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeePerfectAttendanceDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeePerfectAttendanceDataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeePerfectAttendanceDataTable As EmployeePerfectAttendanceDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeePerfectAttendanceDataTable = CType(Me.Table,EmployeePerfectAttendanceDataTableDataTable)
        End Sub
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableEmployeePerfectAttendanceDataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeePerfectAttendanceDataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableEmployeePerfectAttendanceDataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeePerfectAttendanceDataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableEmployeePerfectAttendanceDataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeePerfectAttendanceDataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableEmployeePerfectAttendanceDataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeePerfectAttendanceDataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property SupervisorName() As String
            Get
                Return CType(Me(Me.tableEmployeePerfectAttendanceDataTable.SupervisorNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeePerfectAttendanceDataTable.SupervisorNameColumn) = value
            End Set
        End Property
        
        Public Property PlantName() As String
            Get
                Return CType(Me(Me.tableEmployeePerfectAttendanceDataTable.PlantNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeePerfectAttendanceDataTable.PlantNameColumn) = value
            End Set
        End Property
        
        Public Property DaysWorked() As Long
            Get
                Return CType(Me(Me.tableEmployeePerfectAttendanceDataTable.DaysWorkedColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeePerfectAttendanceDataTable.DaysWorkedColumn) = value
            End Set
        End Property
        
        Public Property TotalHours() As Double
            Get
                Return CType(Me(Me.tableEmployeePerfectAttendanceDataTable.TotalHoursColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeePerfectAttendanceDataTable.TotalHoursColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

Namespace dsEmployeePerfectAttendanceTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''Employees with time in the period and no point item on any of its days.
    '''</summary>
    Partial Public Class EmployeePerfectAttendanceTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend ReadOnly Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.SqlClient.SqlConnection()
                    Me._connection.ConnectionString = Global.TimeSystemReportingClass.My.MySettings.Default.CS
                End If
                Return Me._connection
            End Get
        End Property
        
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT" & vbCrLf & _
                "TimeSystemData.EmployeeID," & vbCrLf & _
                "LineEmployees.Name AS EmployeeName," & vbCrLf & _
                "ISNULL(Lines.Name,'') AS LineName," & vbCrLf & _
                "ISNULL(EmployeeDepartments.Name,'') AS DepartmentName," & vbCrLf & _
                "ISNULL(Supervisors.Name,'') AS SupervisorName," & vbCrLf & _
                "ISNULL(Plants.Name,'') AS PlantName," & vbCrLf & _
                "COUNT(DISTINCT CAST(TimeSystemData.PunchDate AS DATE)) AS DaysWorked," & vbCrLf & _
                "ISNULL(SUM(CAST(TimeSystemData.TotalTime AS FLOAT)/60),0) AS TotalHours" & vbCrLf & _
                "FROM" & vbCrLf & _
                "TimeSystemData LEFT JOIN LineEmployees ON TimeSystemData.EmployeeID=LineEmployees.ID" & vbCrLf & _
                "LEFT JOIN EmployeeDepartments ON LineEmployees.DepartmentID=EmployeeDepartments.ID" & vbCrLf & _
                "LEFT JOIN Lines ON LineEmployees.LineID=Lines.ID" & vbCrLf & _
                "LEFT JOIN LineEmployees Supervisors ON LineEmployees.SupervisorID=Supervisors.ID" & vbCrLf & _
                "LEFT JOIN PointItems PI5 ON TimeSystemData.DayPointID=PI5.ID" & vbCrLf & _
                "LEFT JOIN Plants ON LineEmployees.PlantID=Plants.ID" & vbCrLf & _
                "WHERE" & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE) BETWEEN @StartDate AND @EndDate" & vbCrLf & _
                "AND (@DepartmentID=0 OR (@DepartmentID<>0 AND LineEmployees.DepartmentID=@DepartmentID))" & vbCrLf & _
                "AND (@SupervisorID=0 OR (@SupervisorID<>0 AND LineEmployees.SupervisorID=@SupervisorID))" & vbCrLf & _
                "GROUP BY" & vbCrLf & _
                "LineEmployees.ID," & vbCrLf & _
                "TimeSystemData.EmployeeID," & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "ISNULL(Lines.Name,'')," & vbCrLf & _
                "ISNULL(EmployeeDepartments.Name,'')," & vbCrLf & _
                "ISNULL(Supervisors.Name,'')," & vbCrLf & _
                "ISNULL(Plants.Name,'')" & vbCrLf & _
                "HAVING COUNT(PI5.ID)=0" & vbCrLf & _
                "ORDER BY" & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "LineEmployees.ID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DepartmentID", Global.System.Data.SqlDbType.BigInt, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SupervisorID", Global.System.Data.SqlDbType.BigInt, 8))
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsEmployeePerfectAttendance.EmployeePerfectAttendanceDataTableDataTable, ByVal StartDate As String, ByVal EndDate As String, ByVal DepartmentID As Long, ByVal SupervisorID As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = StartDate
            Me.Adapter.SelectCommand.Parameters(1).Value = EndDate
            Me.Adapter.SelectCommand.Parameters(2).Value = DepartmentID
            Me.Adapter.SelectCommand.Parameters(3).Value = SupervisorID
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
        
        '''<summary>
        '''Gets or sets the timeout in seconds to wait for a command to execute.
        '''</summary>
        Public Property SelectCommandTimeout() As Integer
            Get
                Return Me.CommandCollection(0).CommandTimeout
            End Get
            Set
                Dim command As Global.System.Data.SqlClient.SqlCommand
                For Each command In Me.CommandCollection
                    command.CommandTimeout = value
                Next
            End Set
        End Property
    End Class
    
End Namespace
