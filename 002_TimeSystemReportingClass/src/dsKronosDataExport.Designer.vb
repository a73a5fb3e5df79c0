Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsKronosDataExport
    Inherits Global.System.Data.DataSet
    
    Private tableKronosExportDataTable As KronosExportDataTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsKronosDataExport"
        Me.tableKronosExportDataTable = New KronosExportDataTableDataTable()
        MyBase.Tables.Add(Me.tableKronosExportDataTable)
    End Sub
    
    Public ReadOnly Property KronosExportDataTable() As KronosExportDataTableDataTable
        Get
            Return Me.tableKronosExportDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class KronosExportDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of KronosExportDataTableRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "KronosExportDataTable"
            MyBase.Columns.Add("Employee_ID", GetType(Long))
            MyBase.Columns.Add("EIN_Name", GetType(String))
            MyBase.Columns.Add("Counter_Name", GetType(String))
            MyBase.Columns.Add("Record_Date", GetType(Date))
            MyBase.Columns.Add("Operation", GetType(String))
            MyBase.Columns.Add("Value", GetType(Double))
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New KronosExportDataTableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(KronosExportDataTableRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class KronosExportDataTableRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
End Class
