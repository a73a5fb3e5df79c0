Option Strict Off
Option Explicit On

'''<summary>
'''Typed dataset of LineProcuctionReportPrint: hours and labor cost per production line and day.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsProduction
    Inherits Global.System.Data.DataSet

    Private tableLineProductionDataTable As LineProductionDataTableDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsProduction"
        Me.tableLineProductionDataTable = New LineProductionDataTableDataTable()
        MyBase.Tables.Add(Me.tableLineProductionDataTable)
    End Sub

    Public ReadOnly Property LineProductionDataTable() As LineProductionDataTableDataTable
        Get
            Return Me.tableLineProductionDataTable
        End Get
    End Property

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class LineProductionDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of LineProductionDataTableRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "LineProductionDataTable"
            MyBase.Columns.Add("LineName", GetType(String))
            MyBase.Columns.Add("ProductionDate", GetType(Date))
            MyBase.Columns.Add("Employees", GetType(Long))
            MyBase.Columns.Add("Hours", GetType(Double))
            MyBase.Columns.Add("LaborCost", GetType(Double))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LineProductionDataTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LineProductionDataTableRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class LineProductionDataTableRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
