Option Strict Off
Option Explicit On

'''<summary>
'''Typed dataset of SNNotAssignedToLoadReportPrint: serial numbers scanned for an order but on no load.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsSNReports
    Inherits Global.System.Data.DataSet

    Private tableSNNotAssignedToLoadDataTable As SNNotAssignedToLoadDataTableDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsSNReports"
        Me.tableSNNotAssignedToLoadDataTable = New SNNotAssignedToLoadDataTableDataTable()
        MyBase.Tables.Add(Me.tableSNNotAssignedToLoadDataTable)
    End Sub

    Public ReadOnly Property SNNotAssignedToLoadDataTable() As SNNotAssignedToLoadDataTableDataTable
        Get
            Return Me.tableSNNotAssignedToLoadDataTable
        End Get
    End Property

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class SNNotAssignedToLoadDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of SNNotAssignedToLoadDataTableRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "SNNotAssignedToLoadDataTable"
            MyBase.Columns.Add("SN", GetType(Long))
            MyBase.Columns.Add("OrderID", GetType(Long))
            MyBase.Columns.Add("OrderRow", GetType(Long))
            MyBase.Columns.Add("OrderNumber", GetType(String))
            MyBase.Columns.Add("CustomerName", GetType(String))
            MyBase.Columns.Add("ItemName", GetType(String))
            MyBase.Columns.Add("Size1", GetType(String))
            MyBase.Columns.Add("Size2", GetType(String))
            MyBase.Columns.Add("Color", GetType(String))
            MyBase.Columns.Add("ScannedDate", GetType(Date))
            MyBase.Columns.Add("ScannedLine", GetType(String))
            MyBase.Columns.Add("WarehouseLocation", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SNNotAssignedToLoadDataTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SNNotAssignedToLoadDataTableRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SNNotAssignedToLoadDataTableRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
