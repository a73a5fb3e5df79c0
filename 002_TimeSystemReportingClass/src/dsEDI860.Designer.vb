Option Strict Off
Option Explicit On

Partial Public Class dsEDI860
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EDI860DataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of EDI860DataTableRow)
        
        Private columnHDRID As Global.System.Data.DataColumn
        
        Private columnPartnerGroup As Global.System.Data.DataColumn
        
        Private columnPONumber As Global.System.Data.DataColumn
        
        Private columnPODate As Global.System.Data.DataColumn
        
        Private columnVendorNumber As Global.System.Data.DataColumn
        
        Private columnDeptNumber As Global.System.Data.DataColumn
        
        Private columnDivision As Global.System.Data.DataColumn
        
        Private columnShipmentDate As Global.System.Data.DataColumn
        
        Private columnArrivalDate As Global.System.Data.DataColumn
        
        Private columnCancelDate As Global.System.Data.DataColumn
        
        Private columnShipmentStyle As Global.System.Data.DataColumn
        
        Private columnFOB As Global.System.Data.DataColumn
        
        Private columnTermsTypeCode As Global.System.Data.DataColumn
        
        Private columnTermsNetDays As Global.System.Data.DataColumn
        
        Private columnTermsDiscAmount As Global.System.Data.DataColumn
        
        Private columnRouteByDate As Global.System.Data.DataColumn
        
        Private columnVName As Global.System.Data.DataColumn
        
        Private columnVAddress As Global.System.Data.DataColumn
        
        Private columnVCity As Global.System.Data.DataColumn
        
        Private columnVState As Global.System.Data.DataColumn
        
        Private columnVZip As Global.System.Data.DataColumn
        
        Private columnVContactName As Global.System.Data.DataColumn
        
        Private columnVContactPhone As Global.System.Data.DataColumn
        
        Private columnVContactEmail As Global.System.Data.DataColumn
        
        Private columnSName As Global.System.Data.DataColumn
        
        Private columnSAddress As Global.System.Data.DataColumn
        
        Private columnSCity As Global.System.Data.DataColumn
        
        Private columnSState As Global.System.Data.DataColumn
        
        Private columnSZip As Global.System.Data.DataColumn
        
        Private columnSContactName As Global.System.Data.DataColumn
        
        Private columnSContactPhone As Global.System.Data.DataColumn
        
        Private columnSContactEmail As Global.System.Data.DataColumn
        
        Private columnBName As Global.System.Data.DataColumn
        
        Private columnBAddress As Global.System.Data.DataColumn
        
        Private columnBCity As Global.System.Data.DataColumn
        
        Private columnBState As Global.System.Data.DataColumn
        
        Private columnBZip As Global.System.Data.DataColumn
        
        Private columnBContactName As Global.System.Data.DataColumn
        
        Private columnBContactPhone As Global.System.Data.DataColumn
        
        Private columnBContactEmail As Global.System.Data.DataColumn
        
        Private columnPOLineNumber As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnConsumerPartNumber As Global.System.Data.DataColumn
        
        Private columnVendorPartNumber As Global.System.Data.DataColumn
        
        Private columnMfgPartNumber As Global.System.Data.DataColumn
        
        Private columnUPCNumber As Global.System.Data.DataColumn
        
        Private columnDETID As Global.System.Data.DataColumn
        
        Private columnProductDesc As Global.System.Data.DataColumn
        
        Private columnTextValue As Global.System.Data.DataColumn
        
        Private columnPocActionType860 As Global.System.Data.DataColumn
        
        Private columnPocCreationDate860 As Global.System.Data.DataColumn
        
        Private columnPocActionDesc860 As Global.System.Data.DataColumn
        
        Private columnPOType As Global.System.Data.DataColumn
        
        Private columnPocReasonCode860 As Global.System.Data.DataColumn
        
        Private columnPocQty860 As Global.System.Data.DataColumn
        
        Private columnPocPrice860 As Global.System.Data.DataColumn
        
        Private columnPocReasonDesc860 As Global.System.Data.DataColumn
        
        Private columnTotalLines As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EDI860DataTableRowChanging As EDI860DataTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EDI860DataTableRowChanged As EDI860DataTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EDI860DataTableRowDeleting As EDI860DataTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EDI860DataTableRowDeleted As EDI860DataTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConsumerPartNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsumerPartNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VendorPartNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendorPartNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MfgPartNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMfgPartNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UPCNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUPCNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DETIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDETID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProductDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TextValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTextValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PocActionType860Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPocActionType860
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PocCreationDate860Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPocCreationDate860
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PocActionDesc860Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPocActionDesc860
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property POTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PocReasonCode860Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPocReasonCode860
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PocQty860Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPocQty860
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PocPrice860Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPocPrice860
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PocReasonDesc860Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPocReasonDesc860
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalLinesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalLines
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EDI860DataTableRow
            Get
                Return CType(Me.Rows(index),EDI860DataTableRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEDI860DataTableRow(ByVal row As EDI860DataTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEDI860DataTableRow(ByVal PartnerGroup As String, ByVal PONumber As String, ByVal PODate As String, ByVal VendorNumber As String, ByVal DeptNumber As String, ByVal Division As String, ByVal ShipmentDate As String, ByVal ArrivalDate As String, ByVal CancelDate As String, ByVal ShipmentStyle As String, ByVal FOB As String, ByVal TermsTypeCode As String, ByVal TermsNetDays As String, ByVal TermsDiscAmount As String, ByVal RouteByDate As String, ByVal VName As String, ByVal VAddress As String, ByVal VCity As String, ByVal VState As String, ByVal VZip As String, ByVal VContactName As String, ByVal VContactPhone As String, ByVal VContactEmail As String, ByVal SName As String, ByVal SAddress As String, ByVal SCity As String, ByVal SState As String, ByVal SZip As String, ByVal SContactName As String, ByVal SContactPhone As String, ByVal SContactEmail As String, ByVal BName As String, ByVal BAddress As String, ByVal BCity As String, ByVal BState As String, ByVal BZip As String, ByVal BContactName As String, ByVal BContactPhone As String, ByVal BContactEmail As String, ByVal POLineNumber As String, ByVal Qty As String, ByVal Price As String, ByVal ConsumerPartNumber As String, ByVal VendorPartNumber As String, ByVal MfgPartNumber As String, ByVal UPCNumber As String, ByVal ProductDesc As String, ByVal TextValue As String, ByVal PocActionType860 As String, ByVal PocCreationDate860 As String, ByVal PocActionDesc860 As String, ByVal POType As String, ByVal PocReasonCode860 As String, ByVal PocQty860 As String, ByVal PocPrice860 As String, ByVal PocReasonDesc860 As String, ByVal TotalLines As String) As EDI860DataTableRow
            Dim rowEDI860DataTableRow As EDI860DataTableRow = CType(Me.NewRow,EDI860DataTableRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, PartnerGroup, PONumber, PODate, VendorNumber, DeptNumber, Division, ShipmentDate, ArrivalDate, CancelDate, ShipmentStyle, FOB, TermsTypeCode, TermsNetDays, TermsDiscAmount, RouteByDate, VName, VAddress, VCity, VState, VZip, VContactName, VContactPhone, VContactEmail, SName, SAddress, SCity, SState, SZip, SContactName, SContactPhone, SContactEmail, BName, BAddress, BCity, BState, BZip, BContactName, BContactPhone, BContactEmail, POLineNumber, Qty, Price, ConsumerPartNumber, VendorPartNumber, MfgPartNumber, UPCNumber, Nothing, ProductDesc, TextValue, PocActionType860, PocCreationDate860, PocActionDesc860, POType, PocReasonCode860, PocQty860, PocPrice860, PocReasonDesc860, TotalLines}
            rowEDI860DataTableRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEDI860DataTableRow)
            Return rowEDI860DataTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EDI860DataTableDataTable = CType(MyBase.Clone,EDI860DataTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EDI860DataTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnHDRID = MyBase.Columns("HDRID")
            Me.columnPartnerGroup = MyBase.Columns("PartnerGroup")
            Me.columnPONumber = MyBase.Columns("PONumber")
            Me.columnPODate = MyBase.Columns("PODate")
            Me.columnVendorNumber = MyBase.Columns("VendorNumber")
            Me.columnDeptNumber = MyBase.Columns("DeptNumber")
            Me.columnDivision = MyBase.Columns("Division")
            Me.columnShipmentDate = MyBase.Columns("ShipmentDate")
            Me.columnArrivalDate = MyBase.Columns("ArrivalDate")
            Me.columnCancelDate = MyBase.Columns("CancelDate")
            Me.columnShipmentStyle = MyBase.Columns("ShipmentStyle")
            Me.columnFOB = MyBase.Columns("FOB")
            Me.columnTermsTypeCode = MyBase.Columns("TermsTypeCode")
            Me.columnTermsNetDays = MyBase.Columns("TermsNetDays")
            Me.columnTermsDiscAmount = MyBase.Columns("TermsDiscAmount")
            Me.columnRouteByDate = MyBase.Columns("RouteByDate")
            Me.columnVName = MyBase.Columns("VName")
            Me.columnVAddress = MyBase.Columns("VAddress")
            Me.columnVCity = MyBase.Columns("VCity")
            Me.columnVState = MyBase.Columns("VState")
            Me.columnVZip = MyBase.Columns("VZip")
            Me.columnVContactName = MyBase.Columns("VContactName")
            Me.columnVContactPhone = MyBase.Columns("VContactPhone")
            Me.columnVContactEmail = MyBase.Columns("VContactEmail")
            Me.columnSName = MyBase.Columns("SName")
            Me.columnSAddress = MyBase.Columns("SAddress")
            Me.columnSCity = MyBase.Columns("SCity")
            Me.columnSState = MyBase.Columns("SState")
            Me.columnSZip = MyBase.Columns("SZip")
            Me.columnSContactName = MyBase.Columns("SContactName")
            Me.columnSContactPhone = MyBase.Columns("SContactPhone")
            Me.columnSContactEmail = MyBase.Columns("SContactEmail")
            Me.columnBName = MyBase.Columns("BName")
            Me.columnBAddress = MyBase.Columns("BAddress")
            Me.columnBCity = MyBase.Columns("BCity")
            Me.columnBState = MyBase.Columns("BState")
            Me.columnBZip = MyBase.Columns("BZip")
            Me.columnBContactName = MyBase.Columns("BContactName")
            Me.columnBContactPhone = MyBase.Columns("BContactPhone")
            Me.columnBContactEmail = MyBase.Columns("BContactEmail")
            Me.columnPOLineNumber = MyBase.Columns("POLineNumber")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnConsumerPartNumber = MyBase.Columns("ConsumerPartNumber")
            Me.columnVendorPartNumber = MyBase.Columns("VendorPartNumber")
            Me.columnMfgPartNumber = MyBase.Columns("MfgPartNumber")
            Me.columnUPCNumber = MyBase.Columns("UPCNumber")
            Me.columnDETID = MyBase.Columns("DETID")
            Me.columnProductDesc = MyBase.Columns("ProductDesc")
            Me.columnTextValue = MyBase.Columns("TextValue")
            Me.columnPocActionType860 = MyBase.Columns("PocActionType860")
            Me.columnPocCreationDate860 = MyBase.Columns("PocCreationDate860")
            Me.columnPocActionDesc860 = MyBase.Columns("PocActionDesc860")
            Me.columnPOType = MyBase.Columns("POType")
            Me.columnPocReasonCode860 = MyBase.Columns("PocReasonCode860")
            Me.columnPocQty860 = MyBase.Columns("PocQty860")
            Me.columnPocPrice860 = MyBase.Columns("PocPrice860")
            Me.columnPocReasonDesc860 = MyBase.Columns("PocReasonDesc860")
            Me.columnTotalLines = MyBase.Columns("TotalLines")
        End Sub
        
    End Class
    
End Class
