Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsEmployeeFMLADetail
    Inherits Global.System.Data.DataSet
    
    Private tableEmployeeFMLADetailDataTable As EmployeeFMLADetailDataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsEmployeeFMLADetail"
        Me.tableEmployeeFMLADetailDataTable = New EmployeeFMLADetailDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeFMLADetailDataTable)
    End Sub
    
    Public ReadOnly Property EmployeeFMLADetailDataTable() As EmployeeFMLADetailDataTableDataTable
        Get
            Return Me.tableEmployeeFMLADetailDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeFMLADetailDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeFMLADetailDataTableRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeFMLADetailDataTable"
            MyBase.Columns.Add("EmployeeID", GetType(Long))
            MyBase.Columns.Add("EmployeeName", GetType(String))
            MyBase.Columns.Add("DepartmentName", GetType(String))
            MyBase.Columns.Add("SupervisorName", GetType(String))
            MyBase.Columns.Add("PunchDate", GetType(Date))
            MyBase.Columns.Add("PointName", GetType(String))
            MyBase.Columns.Add("Hours", GetType(Double))
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeFMLADetailDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeFMLADetailDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeFMLADetailDataTableRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
End Class

Namespace dsEmployeeFMLADetailTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''The days whose point item is FMLA leave.
    '''</summary>
    Partial Public Class EmployeeFMLADetailTableAdapter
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
                "ISNULL(EmployeeDepartments.Name,'') AS DepartmentName," & vbCrLf & _
                "ISNULL(Supervisors.Name,'') AS SupervisorName," & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE) AS PunchDate," & vbCrLf & _
                "ISNULL(PI5.Name,'') AS PointName," & vbCrLf & _
                "ISNULL(CAST(TimeSystemData.TotalTime AS FLOAT)/60,0) AS Hours" & vbCrLf & _
                "FROM" & vbCrLf & _
                "TimeSystemData LEFT JOIN LineEmployees ON TimeSystemData.EmployeeID=LineEmployees.ID" & vbCrLf & _
                "LEFT JOIN EmployeeDepartments ON LineEmployees.DepartmentID=EmployeeDepartments.ID" & vbCrLf & _
                "LEFT JOIN Lines ON LineEmployees.LineID=Lines.ID" & vbCrLf & _
                "LEFT JOIN LineEmployees Supervisors ON LineEmployees.SupervisorID=Supervisors.ID" & vbCrLf & _
                "LEFT JOIN PointItems PI5 ON TimeSystemData.DayPointID=PI5.ID" & vbCrLf & _
                "LEFT JOIN Plants ON LineEmployees.PlantID=Plants.ID" & vbCrLf & _
                "WHERE" & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE) BETWEEN @StartDate AND @EndDate" & vbCrLf & _
                "AND (@EmployeeID=0 OR (@EmployeeID<>0 AND TimeSystemData.EmployeeID=@EmployeeID))" & vbCrLf & _
                "AND ISNULL(PI5.FMLA,0)=1" & vbCrLf & _
                "ORDER BY" & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "LineEmployees.ID," & vbCrLf & _
                "TimeSystemData.PunchDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EmployeeID", Global.System.Data.SqlDbType.BigInt, 8))
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsEmployeeFMLADetail.EmployeeFMLADetailDataTableDataTable, ByVal StartDate As String, ByVal EndDate As String, ByVal EmployeeID As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = StartDate
            Me.Adapter.SelectCommand.Parameters(1).Value = EndDate
            Me.Adapter.SelectCommand.Parameters(2).Value = EmployeeID
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
End Namespace
