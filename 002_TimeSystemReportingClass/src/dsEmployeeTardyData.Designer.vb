Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsEmployeeTardyData
    Inherits Global.System.Data.DataSet
    
    Private tableEmployeeTardeeDataDataTable As EmployeeTardeeDataDataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsEmployeeTardyData"
        Me.tableEmployeeTardeeDataDataTable = New EmployeeTardeeDataDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeTardeeDataDataTable)
    End Sub
    
    Public ReadOnly Property EmployeeTardeeDataDataTable() As EmployeeTardeeDataDataTableDataTable
        Get
            Return Me.tableEmployeeTardeeDataDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeTardeeDataDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeTardeeDataDataTableRow)
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnPunchDate As Global.System.Data.DataColumn
        Private columnTimeIn As Global.System.Data.DataColumn
        Private columnPointName As Global.System.Data.DataColumn
        Private columnPrintedBy As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeTardeeDataDataTable"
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
        
        Public ReadOnly Property PointNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPointName
            End Get
        End Property
        
        Public ReadOnly Property PrintedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintedBy
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeeTardeeDataDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeeTardeeDataDataTableRow)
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
            Me.columnPunchDate = New Global.System.Data.DataColumn("PunchDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPunchDate)
            Me.columnTimeIn = New Global.System.Data.DataColumn("TimeIn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeIn)
            Me.columnPointName = New Global.System.Data.DataColumn("PointName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPointName)
            Me.columnPrintedBy = New Global.System.Data.DataColumn("PrintedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintedBy)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeTardeeDataDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeTardeeDataDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeTardeeDataDataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeeTardeeDataDataTable As EmployeeTardeeDataDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeTardeeDataDataTable = CType(Me.Table,EmployeeTardeeDataDataTableDataTable)
        End Sub
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableEmployeeTardeeDataDataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeeTardeeDataDataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableEmployeeTardeeDataDataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTardeeDataDataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableEmployeeTardeeDataDataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTardeeDataDataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableEmployeeTardeeDataDataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTardeeDataDataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property SupervisorName() As String
            Get
                Return CType(Me(Me.tableEmployeeTardeeDataDataTable.SupervisorNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTardeeDataDataTable.SupervisorNameColumn) = value
            End Set
        End Property
        
        Public Property PunchDate() As Date
            Get
                Return CType(Me(Me.tableEmployeeTardeeDataDataTable.PunchDateColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeTardeeDataDataTable.PunchDateColumn) = value
            End Set
        End Property
        
        Public Property TimeIn() As Date
            Get
                Return CType(Me(Me.tableEmployeeTardeeDataDataTable.TimeInColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeTardeeDataDataTable.TimeInColumn) = value
            End Set
        End Property
        
        Public Property PointName() As String
            Get
                Return CType(Me(Me.tableEmployeeTardeeDataDataTable.PointNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTardeeDataDataTable.PointNameColumn) = value
            End Set
        End Property
        
        Public Property PrintedBy() As String
            Get
                Return CType(Me(Me.tableEmployeeTardeeDataDataTable.PrintedByColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTardeeDataDataTable.PrintedByColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

Namespace dsEmployeeTardyDataTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''The days whose point item is a tardy; UserName is shown as who printed the report.
    '''</summary>
    Partial Public Class EmployeeTardeeDataTableAdapter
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
                "CAST(TimeSystemData.PunchDate AS DATE) AS PunchDate," & vbCrLf & _
                "TimeSystemData.TimeIn," & vbCrLf & _
                "ISNULL(PI5.Name,'') AS PointName," & vbCrLf & _
                "@UserName AS PrintedBy" & vbCrLf & _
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
                "AND ISNULL(PI5.Tardy,0)=1" & vbCrLf & _
                "ORDER BY" & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "LineEmployees.ID," & vbCrLf & _
                "TimeSystemData.PunchDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DepartmentID", Global.System.Data.SqlDbType.BigInt, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SupervisorID", Global.System.Data.SqlDbType.BigInt, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EmployeeID", Global.System.Data.SqlDbType.BigInt, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.VarChar, 50))
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsEmployeeTardyData.EmployeeTardeeDataDataTableDataTable, ByVal StartDate As String, ByVal EndDate As String, ByVal DepartmentID As Long, ByVal SupervisorID As Long, ByVal EmployeeID As Long, ByVal UserName As String) As Integer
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
