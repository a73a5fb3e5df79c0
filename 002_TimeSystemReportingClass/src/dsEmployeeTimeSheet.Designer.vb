Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsEmployeeTimeSheet
    Inherits Global.System.Data.DataSet
    
    Private tableEmployeeTimeSheetDataTable As EmployeeTimeSheetDataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsEmployeeTimeSheet"
        Me.tableEmployeeTimeSheetDataTable = New EmployeeTimeSheetDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeTimeSheetDataTable)
    End Sub
    
    Public ReadOnly Property EmployeeTimeSheetDataTable() As EmployeeTimeSheetDataTableDataTable
        Get
            Return Me.tableEmployeeTimeSheetDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeTimeSheetDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeTimeSheetDataTableRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeTimeSheetDataTable"
            MyBase.Columns.Add("EmployeeID", GetType(Long))
            MyBase.Columns.Add("EmployeeName", GetType(String))
            MyBase.Columns.Add("LineName", GetType(String))
            MyBase.Columns.Add("DepartmentName", GetType(String))
            MyBase.Columns.Add("SupervisorName", GetType(String))
            MyBase.Columns.Add("PlantName", GetType(String))
            MyBase.Columns.Add("PunchDate", GetType(Date))
            MyBase.Columns.Add("TimeIn", GetType(Date))
            MyBase.Columns.Add("TimeOut", GetType(Date))
            MyBase.Columns.Add("DayHours", GetType(Double))
            MyBase.Columns.Add("PointName", GetType(String))
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeTimeSheetDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeTimeSheetDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeTimeSheetDataTableRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
End Class

Namespace dsEmployeeTimeSheetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''One row per employee and day: first punch in, last punch out, hours and the day's point item.
    '''</summary>
    Partial Public Class EmployeeTimeSheetDataTableTableAdapter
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
                "CAST(TimeSystemData.PunchDate AS DATE) AS PunchDate," & vbCrLf & _
                "MIN(TimeSystemData.TimeIn) AS TimeIn," & vbCrLf & _
                "MAX(TimeSystemData.TimeOut) AS TimeOut," & vbCrLf & _
                "ISNULL(SUM(CAST(TimeSystemData.TotalTime AS FLOAT)/60),0) AS DayHours," & vbCrLf & _
                "ISNULL(MAX(PI5.Name),'') AS PointName" & vbCrLf & _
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
                "AND (@EmployeeID=0 OR (@EmployeeID<>0 AND TimeSystemData.EmployeeID=@EmployeeID))" & vbCrLf & _
                "AND (@ApprovedOnly=0 OR (@ApprovedOnly<>0 AND TimeSystemData.Approved=1))" & vbCrLf & _
                "GROUP BY" & vbCrLf & _
                "LineEmployees.ID," & vbCrLf & _
                "TimeSystemData.EmployeeID," & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "ISNULL(Lines.Name,'')," & vbCrLf & _
                "ISNULL(EmployeeDepartments.Name,'')," & vbCrLf & _
                "ISNULL(Supervisors.Name,'')," & vbCrLf & _
                "ISNULL(Plants.Name,'')," & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE)" & vbCrLf & _
                "ORDER BY" & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "LineEmployees.ID," & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DepartmentID", Global.System.Data.SqlDbType.BigInt, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SupervisorID", Global.System.Data.SqlDbType.BigInt, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EmployeeID", Global.System.Data.SqlDbType.BigInt, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ApprovedOnly", Global.System.Data.SqlDbType.Bit, 1))
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsEmployeeTimeSheet.EmployeeTimeSheetDataTableDataTable, ByVal StartDate As String, ByVal EndDate As String, ByVal DepartmentID As Long, ByVal SupervisorID As Long, ByVal EmployeeID As Long, ByVal ApprovedOnly As Boolean) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = StartDate
            Me.Adapter.SelectCommand.Parameters(1).Value = EndDate
            Me.Adapter.SelectCommand.Parameters(2).Value = DepartmentID
            Me.Adapter.SelectCommand.Parameters(3).Value = SupervisorID
            Me.Adapter.SelectCommand.Parameters(4).Value = EmployeeID
            Me.Adapter.SelectCommand.Parameters(5).Value = ApprovedOnly
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
End Namespace
