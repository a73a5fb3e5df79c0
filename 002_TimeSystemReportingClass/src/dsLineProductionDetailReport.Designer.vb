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
        
        Private columnLineName As Global.System.Data.DataColumn
        Private columnProductionDate As Global.System.Data.DataColumn
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnPlantName As Global.System.Data.DataColumn
        Private columnDayHours As Global.System.Data.DataColumn
        Private columnProductionAmount As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "LineProductionDetailReportDataTable"
            Me.InitClass
        End Sub
        
        Public ReadOnly Property LineNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineName
            End Get
        End Property
        
        Public ReadOnly Property ProductionDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionDate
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
        
        Public ReadOnly Property DepartmentNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartmentName
            End Get
        End Property
        
        Public ReadOnly Property PlantNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlantName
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
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As LineProductionDetailReportDataTableRow
            Get
                Return CType(Me.Rows(index),LineProductionDetailReportDataTableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnLineName = New Global.System.Data.DataColumn("LineName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineName)
            Me.columnProductionDate = New Global.System.Data.DataColumn("ProductionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionDate)
            Me.columnEmployeeID = New Global.System.Data.DataColumn("EmployeeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeID)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnDepartmentName = New Global.System.Data.DataColumn("DepartmentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentName)
            Me.columnPlantName = New Global.System.Data.DataColumn("PlantName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlantName)
            Me.columnDayHours = New Global.System.Data.DataColumn("DayHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayHours)
            Me.columnProductionAmount = New Global.System.Data.DataColumn("ProductionAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionAmount)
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
        
        Private tableLineProductionDetailReportDataTable As LineProductionDetailReportDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLineProductionDetailReportDataTable = CType(Me.Table,LineProductionDetailReportDataTableDataTable)
        End Sub
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableLineProductionDetailReportDataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableLineProductionDetailReportDataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property ProductionDate() As Date
            Get
                Return CType(Me(Me.tableLineProductionDetailReportDataTable.ProductionDateColumn),Date)
            End Get
            Set
                Me(Me.tableLineProductionDetailReportDataTable.ProductionDateColumn) = value
            End Set
        End Property
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableLineProductionDetailReportDataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableLineProductionDetailReportDataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableLineProductionDetailReportDataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableLineProductionDetailReportDataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableLineProductionDetailReportDataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableLineProductionDetailReportDataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property PlantName() As String
            Get
                Return CType(Me(Me.tableLineProductionDetailReportDataTable.PlantNameColumn),String)
            End Get
            Set
                Me(Me.tableLineProductionDetailReportDataTable.PlantNameColumn) = value
            End Set
        End Property
        
        Public Property DayHours() As Double
            Get
                Return CType(Me(Me.tableLineProductionDetailReportDataTable.DayHoursColumn),Double)
            End Get
            Set
                Me(Me.tableLineProductionDetailReportDataTable.DayHoursColumn) = value
            End Set
        End Property
        
        Public Property ProductionAmount() As Double
            Get
                Return CType(Me(Me.tableLineProductionDetailReportDataTable.ProductionAmountColumn),Double)
            End Get
            Set
                Me(Me.tableLineProductionDetailReportDataTable.ProductionAmountColumn) = value
            End Set
        End Property
        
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
