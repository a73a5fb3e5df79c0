Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsLineProductionDetailReport
    Inherits Global.System.Data.DataSet
    
    Private tableLineProductionDetailReportDataTable As LineProductionDetailReportDataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsLineProductionDetailReport"
        Me.tableLineProductionDetailReportDataTable = New LineProductionDetailReportDataTableDataTable()
        MyBase.Tables.Add(Me.tableLineProductionDetailReportDataTable)
    End Sub
    
    Public ReadOnly Property LineProductionDetailReportDataTable() As LineProductionDetailReportDataTableDataTable
        Get
            Return Me.tableLineProductionDetailReportDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class LineProductionDetailReportDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of LineProductionDetailReportDataTableRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "LineProductionDetailReportDataTable"
            MyBase.Columns.Add("LineName", GetType(String))
            MyBase.Columns.Add("ProductionDate", GetType(Date))
            MyBase.Columns.Add("EmployeeID", GetType(Long))
            MyBase.Columns.Add("EmployeeName", GetType(String))
            MyBase.Columns.Add("DepartmentName", GetType(String))
            MyBase.Columns.Add("PlantName", GetType(String))
            MyBase.Columns.Add("DayHours", GetType(Double))
            MyBase.Columns.Add("ProductionAmount", GetType(Double))
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LineProductionDetailReportDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LineProductionDetailReportDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class LineProductionDetailReportDataTableRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
End Class

Namespace dsLineProductionDetailReportTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''The department's approved hours and production pay by line, day and employee, rounded to Decimals places.
    '''</summary>
    Partial Public Class LineProductionDetailReportTableAdapter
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
                "ISNULL(Lines.Name,'') AS LineName," & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE) AS ProductionDate," & vbCrLf & _
                "TimeSystemData.EmployeeID," & vbCrLf & _
                "LineEmployees.Name AS EmployeeName," & vbCrLf & _
                "ISNULL(EmployeeDepartments.Name,'') AS DepartmentName," & vbCrLf & _
                "ISNULL(Plants.Name,'') AS PlantName," & vbCrLf & _
                "ROUND(ISNULL(SUM(CAST(TimeSystemData.TotalTime AS FLOAT)/60),0),@Decimals) AS DayHours," & vbCrLf & _
                "ROUND(SUM(ISNULL(ProductionPay.ProductionAmount,0)*ISNULL(LineEmployees.ProductionPayPercent,0)),@Decimals) AS ProductionAmount" & vbCrLf & _
                "FROM" & vbCrLf & _
                "TimeSystemData LEFT JOIN LineEmployees ON TimeSystemData.EmployeeID=LineEmployees.ID" & vbCrLf & _
                "LEFT JOIN EmployeeDepartments ON LineEmployees.DepartmentID=EmployeeDepartments.ID" & vbCrLf & _
                "LEFT JOIN Lines ON LineEmployees.LineID=Lines.ID" & vbCrLf & _
                "LEFT JOIN LineEmployees Supervisors ON LineEmployees.SupervisorID=Supervisors.ID" & vbCrLf & _
                "LEFT JOIN PointItems PI5 ON TimeSystemData.DayPointID=PI5.ID" & vbCrLf & _
                "LEFT JOIN Plants ON LineEmployees.PlantID=Plants.ID" & vbCrLf & _
                "LEFT JOIN" & vbCrLf & _
                "(" & vbCrLf & _
                "	SELECT" & vbCrLf & _
                "	EmployeeID," & vbCrLf & _
                "	CAST(ProductionDate AS DATE) AS ProductionDate," & vbCrLf & _
                "	SUM(Amount) AS ProductionAmount" & vbCrLf & _
                "	FROM tmpProductionPay" & vbCrLf & _
                "	WHERE UserName=@UserName" & vbCrLf & _
                "	GROUP BY" & vbCrLf & _
                "	EmployeeID," & vbCrLf & _
                "	CAST(ProductionDate AS DATE)" & vbCrLf & _
                ") ProductionPay ON TimeSystemData.EmployeeID=ProductionPay.EmployeeID AND CAST(TimeSystemData.PunchDate AS DATE)=CAST(ProductionPay.ProductionDate AS DATE)" & vbCrLf & _
                "WHERE" & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE) BETWEEN @StartDate AND @EndDate" & vbCrLf & _
                "AND LineEmployees.DepartmentID=@DepartmentID" & vbCrLf & _
                "AND TimeSystemData.Approved=1" & vbCrLf & _
                "GROUP BY" & vbCrLf & _
                "ISNULL(Lines.Name,'')," & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE)," & vbCrLf & _
                "LineEmployees.ID," & vbCrLf & _
                "TimeSystemData.EmployeeID," & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "ISNULL(EmployeeDepartments.Name,'')," & vbCrLf & _
                "ISNULL(Plants.Name,'')" & vbCrLf & _
                "ORDER BY" & vbCrLf & _
                "ISNULL(Lines.Name,'')," & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE)," & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "LineEmployees.ID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DepartmentID", Global.System.Data.SqlDbType.BigInt, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.VarChar, 50))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Decimals", Global.System.Data.SqlDbType.Int, 4))
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLineProductionDetailReport.LineProductionDetailReportDataTableDataTable, ByVal StartDate As String, ByVal EndDate As String, ByVal DepartmentID As Long, ByVal UserName As String, ByVal Decimals As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = StartDate
            Me.Adapter.SelectCommand.Parameters(1).Value = EndDate
            Me.Adapter.SelectCommand.Parameters(2).Value = DepartmentID
            Me.Adapter.SelectCommand.Parameters(3).Value = UserName
            Me.Adapter.SelectCommand.Parameters(4).Value = Decimals
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
End Namespace
