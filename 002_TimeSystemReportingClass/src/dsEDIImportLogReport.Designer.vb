Option Strict Off
Option Explicit On

'''<summary>
'''Typed dataset of EDIImportLogReportPrint: the EDI import log entries (EDILog) of a date range.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsEDIImportLogReport
    Inherits Global.System.Data.DataSet

    Private tableEDIImportLogDataTable As EDIImportLogDataTableDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsEDIImportLogReport"
        Me.tableEDIImportLogDataTable = New EDIImportLogDataTableDataTable()
        MyBase.Tables.Add(Me.tableEDIImportLogDataTable)
    End Sub

    Public ReadOnly Property EDIImportLogDataTable() As EDIImportLogDataTableDataTable
        Get
            Return Me.tableEDIImportLogDataTable
        End Get
    End Property

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class EDIImportLogDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EDIImportLogDataTableRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "EDIImportLogDataTable"
            MyBase.Columns.Add("ID", GetType(Long))
            MyBase.Columns.Add("LogDate", GetType(Date))
            MyBase.Columns.Add("FileName", GetType(String))
            MyBase.Columns.Add("Description", GetType(String))
            MyBase.Columns.Add("EnteredBy", GetType(String))
            MyBase.Columns.Add("ErrorNote", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EDIImportLogDataTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EDIImportLogDataTableRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class EDIImportLogDataTableRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
