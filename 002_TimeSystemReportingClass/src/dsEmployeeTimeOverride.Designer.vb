Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsEmployeeTimeOverride
    Inherits Global.System.Data.DataSet
    
    Private tableEmployeeTimeOverrideDataTable As EmployeeTimeOverrideDataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsEmployeeTimeOverride"
        Me.tableEmployeeTimeOverrideDataTable = New EmployeeTimeOverrideDataTableDataTable()
        MyBase.Tables.Add(Me.tableEmployeeTimeOverrideDataTable)
    End Sub
    
    Public ReadOnly Property EmployeeTimeOverrideDataTable() As EmployeeTimeOverrideDataTableDataTable
        Get
            Return Me.tableEmployeeTimeOverrideDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeTimeOverrideDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeTimeOverrideDataTableRow)
        
        Private columnID As Global.System.Data.DataColumn
        Private columnEmployeeID As Global.System.Data.DataColumn
        Private columnEmployeeName As Global.System.Data.DataColumn
        Private columnLineName As Global.System.Data.DataColumn
        Private columnDepartmentName As Global.System.Data.DataColumn
        Private columnSupervisorName As Global.System.Data.DataColumn
        Private columnPunchDate As Global.System.Data.DataColumn
        Private columnTimeIn As Global.System.Data.DataColumn
        Private columnTimeOut As Global.System.Data.DataColumn
        Private columnHours As Global.System.Data.DataColumn
        Private columnOverrideBy As Global.System.Data.DataColumn
        Private columnOverrideNote As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeTimeOverrideDataTable"
            Me.InitClass
        End Sub
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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
        
        Public ReadOnly Property TimeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeOut
            End Get
        End Property
        
        Public ReadOnly Property HoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHours
            End Get
        End Property
        
        Public ReadOnly Property OverrideByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverrideBy
            End Get
        End Property
        
        Public ReadOnly Property OverrideNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverrideNote
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmployeeTimeOverrideDataTableRow
            Get
                Return CType(Me.Rows(index),EmployeeTimeOverrideDataTableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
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
            Me.columnTimeOut = New Global.System.Data.DataColumn("TimeOut", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeOut)
            Me.columnHours = New Global.System.Data.DataColumn("Hours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHours)
            Me.columnOverrideBy = New Global.System.Data.DataColumn("OverrideBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverrideBy)
            Me.columnOverrideNote = New Global.System.Data.DataColumn("OverrideNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverrideNote)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeTimeOverrideDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeTimeOverrideDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeTimeOverrideDataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeeTimeOverrideDataTable As EmployeeTimeOverrideDataTableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeTimeOverrideDataTable = CType(Me.Table,EmployeeTimeOverrideDataTableDataTable)
        End Sub
        
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.IDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.IDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeID() As Long
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.EmployeeIDColumn),Long)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.EmployeeIDColumn) = value
            End Set
        End Property
        
        Public Property EmployeeName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.EmployeeNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.EmployeeNameColumn) = value
            End Set
        End Property
        
        Public Property LineName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.LineNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.LineNameColumn) = value
            End Set
        End Property
        
        Public Property DepartmentName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.DepartmentNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.DepartmentNameColumn) = value
            End Set
        End Property
        
        Public Property SupervisorName() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.SupervisorNameColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.SupervisorNameColumn) = value
            End Set
        End Property
        
        Public Property PunchDate() As Date
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.PunchDateColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.PunchDateColumn) = value
            End Set
        End Property
        
        Public Property TimeIn() As Date
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.TimeInColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.TimeInColumn) = value
            End Set
        End Property
        
        Public Property TimeOut() As Date
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.TimeOutColumn),Date)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.TimeOutColumn) = value
            End Set
        End Property
        
        Public Property Hours() As Double
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.HoursColumn),Double)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.HoursColumn) = value
            End Set
        End Property
        
        Public Property OverrideBy() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.OverrideByColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.OverrideByColumn) = value
            End Set
        End Property
        
        Public Property OverrideNote() As String
            Get
                Return CType(Me(Me.tableEmployeeTimeOverrideDataTable.OverrideNoteColumn),String)
            End Get
            Set
                Me(Me.tableEmployeeTimeOverrideDataTable.OverrideNoteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

Namespace dsEmployeeTimeOverrideTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''The time records whose times were overridden, with who did it and why.
    '''</summary>
    Partial Public Class EmployeeTimeOverrideTableAdapter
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
                "TimeSystemData.ID," & vbCrLf & _
                "TimeSystemData.EmployeeID," & vbCrLf & _
                "LineEmployees.Name AS EmployeeName," & vbCrLf & _
                "ISNULL(Lines.Name,'') AS LineName," & vbCrLf & _
                "ISNULL(EmployeeDepartments.Name,'') AS DepartmentName," & vbCrLf & _
                "ISNULL(Supervisors.Name,'') AS SupervisorName," & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE) AS PunchDate," & vbCrLf & _
                "TimeSystemData.TimeIn," & vbCrLf & _
                "TimeSystemData.TimeOut," & vbCrLf & _
                "ISNULL(CAST(TimeSystemData.TotalTime AS FLOAT)/60,0) AS Hours," & vbCrLf & _
                "ISNULL(TimeSystemData.OverrideBy,'') AS OverrideBy," & vbCrLf & _
                "ISNULL(TimeSystemData.OverrideNote,'') AS OverrideNote" & vbCrLf & _
                "FROM" & vbCrLf & _
                "TimeSystemData LEFT JOIN LineEmployees ON TimeSystemData.EmployeeID=LineEmployees.ID" & vbCrLf & _
                "LEFT JOIN EmployeeDepartments ON LineEmployees.DepartmentID=EmployeeDepartments.ID" & vbCrLf & _
                "LEFT JOIN Lines ON LineEmployees.LineID=Lines.ID" & vbCrLf & _
                "LEFT JOIN LineEmployees Supervisors ON LineEmployees.SupervisorID=Supervisors.ID" & vbCrLf & _
                "LEFT JOIN PointItems PI5 ON TimeSystemData.DayPointID=PI5.ID" & vbCrLf & _
                "LEFT JOIN Plants ON LineEmployees.PlantID=Plants.ID" & vbCrLf & _
                "WHERE" & vbCrLf & _
                "CAST(TimeSystemData.PunchDate AS DATE) BETWEEN @StartDate AND @EndDate" & vbCrLf & _
                "AND ISNULL(TimeSystemData.TimeOverride,0)=1" & vbCrLf & _
                "ORDER BY" & vbCrLf & _
                "LineEmployees.Name," & vbCrLf & _
                "LineEmployees.ID," & vbCrLf & _
                "TimeSystemData.PunchDate," & vbCrLf & _
                "TimeSystemData.ID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.VarChar, 1024))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.VarChar, 1024))
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsEmployeeTimeOverride.EmployeeTimeOverrideDataTableDataTable, ByVal StartDate As String, ByVal EndDate As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = StartDate
            Me.Adapter.SelectCommand.Parameters(1).Value = EndDate
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
End Namespace
