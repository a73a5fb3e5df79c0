Option Strict Off
Option Explicit On

'''<summary>
'''Typed dataset of LoadCarrierPlantMisMatchReportPrint: orders on a load whose carrier or plant differs from the load's.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsLoadCarrierPlantMisMatch
    Inherits Global.System.Data.DataSet

    Private tableLoadCarrierPlantMisMatchDataTable As LoadCarrierPlantMisMatchDataTableDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsLoadCarrierPlantMisMatch"
        Me.tableLoadCarrierPlantMisMatchDataTable = New LoadCarrierPlantMisMatchDataTableDataTable()
        MyBase.Tables.Add(Me.tableLoadCarrierPlantMisMatchDataTable)
    End Sub

    Public ReadOnly Property LoadCarrierPlantMisMatchDataTable() As LoadCarrierPlantMisMatchDataTableDataTable
        Get
            Return Me.tableLoadCarrierPlantMisMatchDataTable
        End Get
    End Property

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class LoadCarrierPlantMisMatchDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of LoadCarrierPlantMisMatchDataTableRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "LoadCarrierPlantMisMatchDataTable"
            MyBase.Columns.Add("LoadID", GetType(Long))
            MyBase.Columns.Add("LoadDate", GetType(Date))
            MyBase.Columns.Add("LoadShipMethod", GetType(String))
            MyBase.Columns.Add("LoadPlantName", GetType(String))
            MyBase.Columns.Add("OrderID", GetType(Long))
            MyBase.Columns.Add("OrderNumber", GetType(String))
            MyBase.Columns.Add("CustomerName", GetType(String))
            MyBase.Columns.Add("OrderShipMethod", GetType(String))
            MyBase.Columns.Add("OrderPlantName", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LoadCarrierPlantMisMatchDataTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LoadCarrierPlantMisMatchDataTableRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class LoadCarrierPlantMisMatchDataTableRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
