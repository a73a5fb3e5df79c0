Option Strict Off
Option Explicit On

Namespace dsEDI860TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class EDI860TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "EDI860DataTable"
            tableMapping.ColumnMappings.Add("HDRID", "HDRID")
            tableMapping.ColumnMappings.Add("PartnerGroup", "PartnerGroup")
            tableMapping.ColumnMappings.Add("PONumber", "PONumber")
            tableMapping.ColumnMappings.Add("PODate", "PODate")
            tableMapping.ColumnMappings.Add("VendorNumber", "VendorNumber")
            tableMapping.ColumnMappings.Add("DeptNumber", "DeptNumber")
            tableMapping.ColumnMappings.Add("Division", "Division")
            tableMapping.ColumnMappings.Add("ShipmentDate", "ShipmentDate")
            tableMapping.ColumnMappings.Add("ArrivalDate", "ArrivalDate")
            tableMapping.ColumnMappings.Add("CancelDate", "CancelDate")
            tableMapping.ColumnMappings.Add("ShipmentStyle", "ShipmentStyle")
            tableMapping.ColumnMappings.Add("FOB", "FOB")
            tableMapping.ColumnMappings.Add("TermsTypeCode", "TermsTypeCode")
            tableMapping.ColumnMappings.Add("TermsNetDays", "TermsNetDays")
            tableMapping.ColumnMappings.Add("TermsDiscAmount", "TermsDiscAmount")
            tableMapping.ColumnMappings.Add("RouteByDate", "RouteByDate")
            tableMapping.ColumnMappings.Add("VName", "VName")
            tableMapping.ColumnMappings.Add("VAddress", "VAddress")
            tableMapping.ColumnMappings.Add("VCity", "VCity")
            tableMapping.ColumnMappings.Add("VState", "VState")
            tableMapping.ColumnMappings.Add("VZip", "VZip")
            tableMapping.ColumnMappings.Add("VContactName", "VContactName")
            tableMapping.ColumnMappings.Add("VContactPhone", "VContactPhone")
            tableMapping.ColumnMappings.Add("VContactEmail", "VContactEmail")
            tableMapping.ColumnMappings.Add("SName", "SName")
            tableMapping.ColumnMappings.Add("SAddress", "SAddress")
            tableMapping.ColumnMappings.Add("SCity", "SCity")
            tableMapping.ColumnMappings.Add("SState", "SState")
            tableMapping.ColumnMappings.Add("SZip", "SZip")
            tableMapping.ColumnMappings.Add("SContactName", "SContactName")
            tableMapping.ColumnMappings.Add("SContactPhone", "SContactPhone")
            tableMapping.ColumnMappings.Add("SContactEmail", "SContactEmail")
            tableMapping.ColumnMappings.Add("BName", "BName")
            tableMapping.ColumnMappings.Add("BAddress", "BAddress")
            tableMapping.ColumnMappings.Add("BCity", "BCity")
            tableMapping.ColumnMappings.Add("BState", "BState")
            tableMapping.ColumnMappings.Add("BZip", "BZip")
            tableMapping.ColumnMappings.Add("BContactName", "BContactName")
            tableMapping.ColumnMappings.Add("BContactPhone", "BContactPhone")
            tableMapping.ColumnMappings.Add("BContactEmail", "BContactEmail")
            tableMapping.ColumnMappings.Add("POLineNumber", "POLineNumber")
            tableMapping.ColumnMappings.Add("Qty", "Qty")
            tableMapping.ColumnMappings.Add("Price", "Price")
            tableMapping.ColumnMappings.Add("ConsumerPartNumber", "ConsumerPartNumber")
            tableMapping.ColumnMappings.Add("VendorPartNumber", "VendorPartNumber")
            tableMapping.ColumnMappings.Add("MfgPartNumber", "MfgPartNumber")
            tableMapping.ColumnMappings.Add("UPCNumber", "UPCNumber")
            tableMapping.ColumnMappings.Add("DETID", "DETID")
            tableMapping.ColumnMappings.Add("ProductDesc", "ProductDesc")
            tableMapping.ColumnMappings.Add("TextValue", "TextValue")
            tableMapping.ColumnMappings.Add("PocActionType860", "PocActionType860")
            tableMapping.ColumnMappings.Add("PocCreationDate860", "PocCreationDate860")
            tableMapping.ColumnMappings.Add("PocActionDesc860", "PocActionDesc860")
            tableMapping.ColumnMappings.Add("POType", "POType")
            tableMapping.ColumnMappings.Add("PocReasonCode860", "PocReasonCode860")
            tableMapping.ColumnMappings.Add("PocQty860", "PocQty860")
            tableMapping.ColumnMappings.Add("PocPrice860", "PocPrice860")
            tableMapping.ColumnMappings.Add("PocReasonDesc860", "PocReasonDesc860")
            tableMapping.ColumnMappings.Add("TotalLines", "TotalLines")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.TimeSystemReportingClass.My.MySettings.Default.CS
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT EDI_HDR.ID AS HDRID,EDI_HDR.PartnerGroup,EDI_HDR.PONumber,EDI_HDR.PODate"& _ 
                ",EDI_HDR.POType,EDI_HDR.VendorNumber,EDI_HDR.DeptNumber,EDI_HDR.Division,EDI_HDR"& _ 
                ".ShipmentDate,EDI_HDR.ArrivalDate,EDI_HDR.CancelDate,EDI_HDR.ShipmentStyle,EDI_H"& _ 
                "DR.FOB,EDI_HDR.TermsTypeCode,EDI_HDR.TermsNetDays,EDI_HDR.TermsDiscAmount,EDI_HD"& _ 
                "R.RouteByDate,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"EDI_HDR.PocActionType860,EDI_HDR.PocCreationDate86"& _ 
                "0,EDI_HDR.PocActionDesc860,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"EDI_ADD_Vendor.Name AS VName,EDI_ADD_Vendo"& _ 
                "r.Address1 AS VAddress,EDI_ADD_Vendor.City AS VCity,EDI_ADD_Vendor.State AS VSta"& _ 
                "te,EDI_ADD_Vendor.Zip AS VZip,EDI_ADD_Vendor.ContactName AS VContactName,EDI_ADD"& _ 
                "_Vendor.ContactPhone AS VContactPhone,EDI_ADD_Vendor.ContactEmail AS VContactEma"& _ 
                "il,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"EDI_ADD_ShipTo.Name AS SName,EDI_ADD_ShipTo.Address1 AS SAddress"& _ 
                ",EDI_ADD_ShipTo.City AS SCity,EDI_ADD_ShipTo.State AS SState,EDI_ADD_ShipTo.Zip "& _ 
                "AS SZip,EDI_ADD_ShipTo.ContactName AS SContactName,EDI_ADD_ShipTo.ContactPhone A"& _ 
                "S SContactPhone,EDI_ADD_ShipTo.ContactEmail AS SContactEmail,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"EDI_ADD_BillTo.N"& _ 
                "ame AS BName,EDI_ADD_BillTo.Address1 AS BAddress,EDI_ADD_BillTo.City AS BCity,ED"& _ 
                "I_ADD_BillTo.State AS BState,EDI_ADD_BillTo.Zip AS BZip,EDI_ADD_BillTo.ContactNa"& _ 
                "me AS BContactName,EDI_ADD_BillTo.ContactPhone AS BContactPhone,EDI_ADD_BillTo.C"& _ 
                "ontactEmail AS BContactEmail,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"EDI_DET.POLineNumber,EDI_DET.Qty,EDI_DET.P"& _ 
                "rice,EDI_DET.ConsumerPartNumber,EDI_DET.VendorPartNumber,EDI_DET.MfgPartNumber,E"& _ 
                "DI_DET.UPCNumber,EDI_DET.ID AS DETID,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"EDI_DET.PocReasonCode860,EDI_DE"& _ 
                "T.PocQty860,EDI_DET.PocPrice860,EDI_DET.PocReasonDesc860,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"EDI_DES.Pro"& _ 
                "ductDesc, EDI_DTX.TextValue,EDI_SUM.TotalLines"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&" "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"EDI_HDR "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT "& _ 
                "JOIN EDI_ADD EDI_ADD_Vendor On EDI_HDR.ID=EDI_ADD_Vendor.HDRID And EDI_ADD_Vendo"& _ 
                "r.Entity='VENDOR'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN EDI_ADD EDI_ADD_ShipTo On EDI_HDR.ID=EDI_ADD_ShipTo."& _ 
                "HDRID And EDI_ADD_ShipTo.Entity='SHIPTO'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN EDI_ADD EDI_ADD_BillTo "& _ 
                "On EDI_HDR.ID=EDI_ADD_BillTo.HDRID And EDI_ADD_BillTo.Entity='BILLTO'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEF"& _ 
                "T JOIN EDI_CON ON EDI_HDR.ID=EDI_CON.HDRID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN EDI_SUM ON EDI_HD"& _ 
                "R.ID=EDI_SUM.HDRID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN EDI_DET ON EDI_HDR.ID=EDI_DET.HDRID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT "& _ 
                "JOIN EDI_DES ON EDI_HDR.ID=EDI_DES.HDRID AND EDI_DET.ID=EDI_DES.DETID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEF"& _ 
                "T JOIN EDI_DTX ON EDI_HDR.ID=EDI_DTX.HDRID AND EDI_DET.ID=EDI_DTX.DETID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE EDI_"& _ 
                "HDR.ID=@EDIHDRID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY EDI_HDR.ID,EDI_DET.POLineNumber"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EDIHDRID", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "HDRID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsEDI860.EDI860DataTableDataTable, ByVal EDIHDRID As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(EDIHDRID,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData(ByVal EDIHDRID As Long) As dsEDI860.EDI860DataTableDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(EDIHDRID,Long)
            Dim dataTable As dsEDI860.EDI860DataTableDataTable = New dsEDI860.EDI860DataTableDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
