Partial Public Class dsEDI860
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EDI860DataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableEDI860DataTable As EDI860DataTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.VCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VCity' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.VCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VState() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.VStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VState' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.VStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VZip() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.VZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VZip' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.VZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.VContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VContactName' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.VContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VContactPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.VContactPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VContactPhone' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.VContactPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VContactEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.VContactEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VContactEmail' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.VContactEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.SNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SName' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.SNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.SAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SAddress' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.SAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.SCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SCity' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.SCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SState() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.SStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SState' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.SStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SZip() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.SZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SZip' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.SZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.SContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SContactName' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.SContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SContactPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.SContactPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SContactPhone' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.SContactPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SContactEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.SContactEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SContactEmail' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.SContactEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.BNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BName' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.BNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.BAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BAddress' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.BAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.BCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCity' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.BCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BState() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.BStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BState' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.BStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BZip() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.BZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BZip' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.BZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.BContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BContactName' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.BContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BContactPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.BContactPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BContactPhone' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.BContactPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BContactEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.BContactEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BContactEmail' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.BContactEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POLineNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.POLineNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POLineNumber' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.POLineNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Price() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.PriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConsumerPartNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.ConsumerPartNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsumerPartNumber' in table 'EDI860DataTable' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.ConsumerPartNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VendorPartNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.VendorPartNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VendorPartNumber' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.VendorPartNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MfgPartNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.MfgPartNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MfgPartNumber' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.MfgPartNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UPCNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.UPCNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UPCNumber' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.UPCNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DETID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.DETIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DETID' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.DETIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProductDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.ProductDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductDesc' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.ProductDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TextValue() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.TextValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TextValue' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.TextValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PocActionType860() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.PocActionType860Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PocActionType860' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.PocActionType860Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PocCreationDate860() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.PocCreationDate860Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PocCreationDate860' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.PocCreationDate860Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PocActionDesc860() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.PocActionDesc860Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PocActionDesc860' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.PocActionDesc860Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POType() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.POTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POType' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.POTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PocReasonCode860() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.PocReasonCode860Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PocReasonCode860' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.PocReasonCode860Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PocQty860() As String
            Get
                Try 
                    Return CType(Me(Me.tableEDI860DataTable.PocQty860Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PocQty860' in table 'EDI860DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEDI860DataTable.PocQty860Column) = value
            End Set
        End Property
        
    End Class
    
End Class
