Namespace dsEmployeeProductionPayTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''One row per employee and day of approved time, as the summary adapter counts it.
    '''</summary>
    Partial Public Class EmployeeProductionPayTableAdapter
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
                "CAST(TimeSystemData.PunchDate AS DATE) AS PunchDate," & vbCrLf & _
                "TimeSystemData.EmployeeID," & vbCrLf & _
                "LineEmployees.Name AS EmployeeName," & vbCrLf & _
                "ISNULL(LineEmployees.JobTitle,'') AS JobTitle," & vbCrLf & _
                "ISNULL(LineEmployees.BaseRatePerHour,0) AS BaseRatePerHour," & vbCrLf & _
                "ISNULL(Lines.Name,'') AS LineName," & vbCrLf & _
                "ISNULL(EmployeeDepartments.Name,'') AS DepartmentName," & vbCrLf & _
                "ISNULL(Supervisors.Name,'') AS SupervisorName," & vbCrLf & _
                "ISNULL(LineEmployees.BasePlusProduction,0) AS BasePlusProduction," & vbCrLf & _
                "ISNULL(SUM(CAST(TimeSystemData.TotalTime AS FLOAT)/60),0) AS DayHours," & vbCrLf & _
                "SUM(ISNULL(ProductionPay.ProductionAmount,0)*ISNULL(LineEmployees.ProductionPayPercent,0)) AS ProductionAmount," & vbCrLf & _
                "CASE WHEN ISNULL(SUM(CAST(TimeSystemData.TotalTime AS FLOAT)/60),0)<>0 THEN SUM(ISNULL(ProductionPay.ProductionAmount,0)*ISNULL(LineEmployees.ProductionPayPercent,0))/ISNULL(SUM(CAST(TimeSystemData.TotalTime AS FLOAT)/60),0) ELSE 0 END AS AverageRatePerHour," & vbCrLf & _
                "ISNULL(LineEmployees.ProductionEmployee,0) AS ProductionEmployee," & vbCrLf & _
                "ISNULL(Plants.Name,'') AS PlantName" & vbCrLf & _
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
                "AND (@DepartmentID=0 OR (@DepartmentID<>0 AND LineEmployees.DepartmentID=@DepartmentID))" & vbCrLf & _
                "AND (@SupervisorID=0 OR (@SupervisorID<>0 AND LineEmployees.SupervisorID=@SupervisorID))" & vbCrLf & _
                "AND (@EmployeeID=0 OR (@EmployeeID<>0 AND TimeSystemData.EmployeeID=@EmployeeID))" & vbCrLf & _
                "AND TimeSystemData.Approved=1" & vbCrLf & _
                "GROUP BY" & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE)," & vbCrLf & _
                "LineEmployees.ID," & vbCrLf & _
                "TimeSystemData.EmployeeID," & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "ISNULL(LineEmployees.JobTitle,'')," & vbCrLf & _
                "ISNULL(LineEmployees.BaseRatePerHour,0)," & vbCrLf & _
                "ISNULL(Lines.Name,'')," & vbCrLf & _
                "ISNULL(EmployeeDepartments.Name,'')," & vbCrLf & _
                "ISNULL(Supervisors.Name,'')," & vbCrLf & _
                "ISNULL(LineEmployees.BasePlusProduction,0)," & vbCrLf & _
                "ISNULL(LineEmployees.ProductionEmployee,0)," & vbCrLf & _
                "ISNULL(Plants.Name,'')" & vbCrLf & _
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
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.VarChar, 50))
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsEmployeeProductionPay.EmployeeProductionPayDataTableDataTable, ByVal StartDate As String, ByVal EndDate As String, ByVal DepartmentID As Long, ByVal SupervisorID As Long, ByVal EmployeeID As Long, ByVal UserName As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = StartDate
            Me.Adapter.SelectCommand.Parameters(1).Value = EndDate
            Me.Adapter.SelectCommand.Parameters(2).Value = DepartmentID
            Me.Adapter.SelectCommand.Parameters(3).Value = SupervisorID
            Me.Adapter.SelectCommand.Parameters(4).Value = EmployeeID
            Me.Adapter.SelectCommand.Parameters(5).Value = UserName
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
End Namespace
