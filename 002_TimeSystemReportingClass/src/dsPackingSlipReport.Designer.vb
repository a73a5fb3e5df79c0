Option Strict Off
Option Explicit On

'''<summary>
'''Typed dataset of PackingSlipReportPrint: the lines of one shipment with its order's addresses.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsPackingSlipReport
    Inherits Global.System.Data.DataSet

    Private tablePackingSlipDataTable As PackingSlipDataTableDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsPackingSlipReport"
        Me.tablePackingSlipDataTable = New PackingSlipDataTableDataTable()
        MyBase.Tables.Add(Me.tablePackingSlipDataTable)
    End Sub

    Public ReadOnly Property PackingSlipDataTable() As PackingSlipDataTableDataTable
        Get
            Return Me.tablePackingSlipDataTable
        End Get
    End Property

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class PackingSlipDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of PackingSlipDataTableRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "PackingSlipDataTable"
            MyBase.Columns.Add("ShipmentID", GetType(Long))
            MyBase.Columns.Add("ShipDate", GetType(Date))
            MyBase.Columns.Add("ShipMethod", GetType(String))
            MyBase.Columns.Add("TrackNumber", GetType(String))
            MyBase.Columns.Add("OrderID", GetType(Long))
            MyBase.Columns.Add("OrderNumber", GetType(String))
            MyBase.Columns.Add("OrderDate", GetType(Date))
            MyBase.Columns.Add("CustomerName", GetType(String))
            MyBase.Columns.Add("ShipTo", GetType(String))
            MyBase.Columns.Add("ShipToAddress1", GetType(String))
            MyBase.Columns.Add("ShipToAddress2", GetType(String))
            MyBase.Columns.Add("ShipToCity", GetType(String))
            MyBase.Columns.Add("ShipToState", GetType(String))
            MyBase.Columns.Add("ShipToZip", GetType(String))
            MyBase.Columns.Add("ShipToPhone1", GetType(String))
            MyBase.Columns.Add("BillTo", GetType(String))
            MyBase.Columns.Add("BillToAddress1", GetType(String))
            MyBase.Columns.Add("BillToAddress2", GetType(String))
            MyBase.Columns.Add("BillToCity", GetType(String))
            MyBase.Columns.Add("BillToState", GetType(String))
            MyBase.Columns.Add("BillToZip", GetType(String))
            MyBase.Columns.Add("Row", GetType(Long))
            MyBase.Columns.Add("ItemName", GetType(String))
            MyBase.Columns.Add("Description", GetType(String))
            MyBase.Columns.Add("Size1", GetType(String))
            MyBase.Columns.Add("Size2", GetType(String))
            MyBase.Columns.Add("Color", GetType(String))
            MyBase.Columns.Add("QtyOrdered", GetType(Double))
            MyBase.Columns.Add("QtyShipped", GetType(Double))
            MyBase.Columns.Add("OrderMemo", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PackingSlipDataTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PackingSlipDataTableRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class PackingSlipDataTableRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
