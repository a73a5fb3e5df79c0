Option Strict Off
Option Explicit On

'''<summary>
'''Typed dataset of EDI860ReportPrint: an 860 purchase order change (header, addresses, lines) and its header texts.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class dsEDI860
    Inherits Global.System.Data.DataSet

    Private tableEDI860DataTable As EDI860DataTableDataTable

    Private tableEDI_HTXDataTable As EDI_HTXDataTableDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsEDI860"
        Me.tableEDI860DataTable = New EDI860DataTableDataTable()
        MyBase.Tables.Add(Me.tableEDI860DataTable)
        Me.tableEDI_HTXDataTable = New EDI_HTXDataTableDataTable()
        MyBase.Tables.Add(Me.tableEDI_HTXDataTable)
    End Sub

    Public ReadOnly Property EDI860DataTable() As EDI860DataTableDataTable
        Get
            Return Me.tableEDI860DataTable
        End Get
    End Property

    Public ReadOnly Property EDI_HTXDataTable() As EDI_HTXDataTableDataTable
        Get
            Return Me.tableEDI_HTXDataTable
        End Get
    End Property

    Public Delegate Sub EDI860DataTableRowChangeEventHandler(ByVal sender As Object, ByVal e As EDI860DataTableRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class EDI860DataTableRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class EDI860DataTableDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "EDI860DataTable"
            Me.InitClass
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add("HDRID", GetType(Long))
            MyBase.Columns.Add("PartnerGroup", GetType(String))
            MyBase.Columns.Add("PONumber", GetType(String))
            MyBase.Columns.Add("PODate", GetType(String))
            MyBase.Columns.Add("VendorNumber", GetType(String))
            MyBase.Columns.Add("DeptNumber", GetType(String))
            MyBase.Columns.Add("Division", GetType(String))
            MyBase.Columns.Add("ShipmentDate", GetType(String))
            MyBase.Columns.Add("ArrivalDate", GetType(String))
            MyBase.Columns.Add("CancelDate", GetType(String))
            MyBase.Columns.Add("ShipmentStyle", GetType(String))
            MyBase.Columns.Add("FOB", GetType(String))
            MyBase.Columns.Add("TermsTypeCode", GetType(String))
            MyBase.Columns.Add("TermsNetDays", GetType(String))
            MyBase.Columns.Add("TermsDiscAmount", GetType(String))
            MyBase.Columns.Add("RouteByDate", GetType(String))
            MyBase.Columns.Add("VName", GetType(String))
            MyBase.Columns.Add("VAddress", GetType(String))
            MyBase.Columns.Add("VCity", GetType(String))
            MyBase.Columns.Add("VState", GetType(String))
            MyBase.Columns.Add("VZip", GetType(String))
            MyBase.Columns.Add("VContactName", GetType(String))
            MyBase.Columns.Add("VContactPhone", GetType(String))
            MyBase.Columns.Add("VContactEmail", GetType(String))
            MyBase.Columns.Add("SName", GetType(String))
            MyBase.Columns.Add("SAddress", GetType(String))
            MyBase.Columns.Add("SCity", GetType(String))
            MyBase.Columns.Add("SState", GetType(String))
            MyBase.Columns.Add("SZip", GetType(String))
            MyBase.Columns.Add("SContactName", GetType(String))
            MyBase.Columns.Add("SContactPhone", GetType(String))
            MyBase.Columns.Add("SContactEmail", GetType(String))
            MyBase.Columns.Add("BName", GetType(String))
            MyBase.Columns.Add("BAddress", GetType(String))
            MyBase.Columns.Add("BCity", GetType(String))
            MyBase.Columns.Add("BState", GetType(String))
            MyBase.Columns.Add("BZip", GetType(String))
            MyBase.Columns.Add("BContactName", GetType(String))
            MyBase.Columns.Add("BContactPhone", GetType(String))
            MyBase.Columns.Add("BContactEmail", GetType(String))
            MyBase.Columns.Add("POLineNumber", GetType(String))
            MyBase.Columns.Add("Qty", GetType(String))
            MyBase.Columns.Add("Price", GetType(String))
            MyBase.Columns.Add("ConsumerPartNumber", GetType(String))
            MyBase.Columns.Add("VendorPartNumber", GetType(String))
            MyBase.Columns.Add("MfgPartNumber", GetType(String))
            MyBase.Columns.Add("UPCNumber", GetType(String))
            MyBase.Columns.Add("DETID", GetType(Long))
            MyBase.Columns.Add("ProductDesc", GetType(String))
            MyBase.Columns.Add("TextValue", GetType(String))
            MyBase.Columns.Add("PocActionType860", GetType(String))
            MyBase.Columns.Add("PocCreationDate860", GetType(String))
            MyBase.Columns.Add("PocActionDesc860", GetType(String))
            MyBase.Columns.Add("POType", GetType(String))
            MyBase.Columns.Add("PocReasonCode860", GetType(String))
            MyBase.Columns.Add("PocQty860", GetType(String))
            MyBase.Columns.Add("PocPrice860", GetType(String))
            MyBase.Columns.Add("PocReasonDesc860", GetType(String))
            MyBase.Columns.Add("TotalLines", GetType(String))
            Me.InitVars
        End Sub

        Public ReadOnly Property VCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCity
            End Get
        End Property

        Public ReadOnly Property VStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVState
            End Get
        End Property

        Public ReadOnly Property VZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVZip
            End Get
        End Property

        Public ReadOnly Property VContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVContactName
            End Get
        End Property

        Public ReadOnly Property VContactPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVContactPhone
            End Get
        End Property

        Public ReadOnly Property VContactEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVContactEmail
            End Get
        End Property

        Public ReadOnly Property SNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSName
            End Get
        End Property

        Public ReadOnly Property SAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSAddress
            End Get
        End Property

        Public ReadOnly Property SCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSCity
            End Get
        End Property

        Public ReadOnly Property SStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSState
            End Get
        End Property

        Public ReadOnly Property SZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSZip
            End Get
        End Property

        Public ReadOnly Property SContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSContactName
            End Get
        End Property

        Public ReadOnly Property SContactPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSContactPhone
            End Get
        End Property

        Public ReadOnly Property SContactEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSContactEmail
            End Get
        End Property

        Public ReadOnly Property BNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBName
            End Get
        End Property

        Public ReadOnly Property BAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBAddress
            End Get
        End Property

        Public ReadOnly Property BCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBCity
            End Get
        End Property

        Public ReadOnly Property BStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBState
            End Get
        End Property

        Public ReadOnly Property BZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBZip
            End Get
        End Property

        Public ReadOnly Property BContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBContactName
            End Get
        End Property

        Public ReadOnly Property BContactPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBContactPhone
            End Get
        End Property

        Public ReadOnly Property BContactEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBContactEmail
            End Get
        End Property

        Public ReadOnly Property POLineNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOLineNumber
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EDI860DataTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EDI860DataTableRow)
        End Function
    End Class

    Partial Public Class EDI860DataTableRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEDI860DataTable = CType(Me.Table,EDI860DataTableDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class EDI_HTXDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EDI_HTXDataTableRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "EDI_HTXDataTable"
            MyBase.Columns.Add("ID", GetType(Long))
            MyBase.Columns.Add("HDRID", GetType(Long))
            MyBase.Columns.Add("OrderID", GetType(Long))
            MyBase.Columns.Add("PartnerGroup", GetType(String))
            MyBase.Columns.Add("PONumber", GetType(String))
            MyBase.Columns.Add("TextValue", GetType(String))
            MyBase.Columns.Add("EnteredDate", GetType(Date))
            MyBase.Columns.Add("EnteredBy", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EDI_HTXDataTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EDI_HTXDataTableRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class EDI_HTXDataTableRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
