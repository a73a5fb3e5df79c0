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
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnPlantName As Global.System.Data.DataColumn
        Private columnPunchDate As Global.System.Data.DataColumn
        Private columnTimeIn As Global.System.Data.DataColumn
        Private columnTimeOut As Global.System.Data.DataColumn
        Private columnDayHours As Global.System.Data.DataColumn
        Private columnPointName As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeTimeSheetDataTable"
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
        
        Public ReadOnly Property PunchDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPunchDate
            End Get
        End Property
        
        Public ReadOnly Property TimeInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeIn
            End Get
        End Property
        
        Public ReadOnly Property TimeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeOut
            End Get
        End Property
        
        Public ReadOnly Property DayHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayHours
            End Get
        End Property
        
        Public ReadOnly Property PointNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPointName
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeeTimeSheetDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeeTimeSheetDataTableRow)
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
            Me.columnPunchDate = New Global.System.Data.DataColumn("PunchDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPunchDate)
            Me.columnTimeIn = New Global.System.Data.DataColumn("TimeIn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeIn)
            Me.columnTimeOut = New Global.System.Data.DataColumn("TimeOut", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeOut)
            Me.columnDayHours = New Global.System.Data.DataColumn("DayHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayHours)
            Me.columnPointName = New Global.System.Data.DataColumn("PointName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPointName)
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
        
        Private tableEmployeeTimeSheetDataTable As EmployeeTimeSheetDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeTimeSheetDataTable = CType(Me.Table,EmployeeTimeSheetDataTableDataTable)
        End Sub
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property SupervisorName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.SupervisorNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.SupervisorNameColumn) = value
            End Set
        End Property
        
        Public Property PlantName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.PlantNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.PlantNameColumn) = value
            End Set
        End Property
        
        Public Property PunchDate() As Date
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.PunchDateColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.PunchDateColumn) = value
            End Set
        End Property
        
        Public Property TimeIn() As Date
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.TimeInColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.TimeInColumn) = value
            End Set
        End Property
        
        Public Property TimeOut() As Date
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.TimeOutColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.TimeOutColumn) = value
            End Set
        End Property
        
        Public Property DayHours() As Double
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.DayHoursColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.DayHoursColumn) = value
            End Set
        End Property
        
        Public Property PointName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeSheetDataTable.PointNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeSheetDataTable.PointNameColumn) = value
            End Set
        End Property
        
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
