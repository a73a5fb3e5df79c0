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
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeePerfectAttendanceDataTable"
            MyBase.Columns.Add("EmployeeID", GetType(Long))
            MyBase.Columns.Add("EmployeeName", GetType(String))
            MyBase.Columns.Add("LineName", GetType(String))
            MyBase.Columns.Add("DepartmentName", GetType(String))
            MyBase.Columns.Add("SupervisorName", GetType(String))
            MyBase.Columns.Add("PlantName", GetType(String))
            MyBase.Columns.Add("DaysWorked", GetType(Long))
            MyBase.Columns.Add("TotalHours", GetType(Double))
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
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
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
