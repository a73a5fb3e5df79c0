Option Strict Off
Option Explicit On

Namespace dsInvoiceReportTableAdapters

    '''<summary>
    '''Fills dsInvoiceReport.InvoiceReportDataTable with one invoice: its totals, its order's addresses and one row per shipped line.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class InvoiceReportTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        Friend ReadOnly Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.SqlClient.SqlConnection()
                    Me._connection.ConnectionString = Global.TimeSystemReportingClass.My.MySettings.Default.CS
                End If
                Return Me._connection
            End Get
        End Property

        Public Overloads Overridable Function Fill(ByVal dataTable As dsInvoiceReport.InvoiceReportDataTableDataTable, ByVal InvoiceID As Long) As Integer
            Dim command As New Global.System.Data.SqlClient.SqlCommand("SELECT Invoice.ID,Invoice.InvoiceDate,Invoice.DueDate,ISNULL(Invoice.Freight,0) AS Freight,ISNULL(Invoice.Miscellaneous,0) AS Miscellaneous,ISNULL(Invoice.Tax,0) AS Tax,
ISNULL(Invoice.Subtotal,0) AS Subtotal,ISNULL(Invoice.Total,0) AS Total,Invoice.TermsName,Invoice.MemoField,ISNULL(Invoice.AmountPaid,0) AS AmountPaid,ISNULL(Invoice.AmountAdj,0) AS AmountAdj,
Shipment.FOB,Orders.ShipTo,Orders.ShipToAddress1,Orders.ShipToAddress2,Orders.ShipToCity,Orders.ShipToState,Orders.ShipToZip,Orders.ShipToPhone1,Orders.ShipToContact,
Orders.BillTo,Orders.BillToAddress1,Orders.BillToAddress2,Orders.BillToCity,Orders.BillToState,Orders.BillToZip,Orders.BillToPhone1,Orders.BillToContact,
Shipment.LocationID,Shipment.ShipDate,Shipment.ShipMethod,Shipment.TrackNumber,Orders.ID AS OrderID,Orders.OrderNumber,Orders.OrderDate,Orders.SalesType,SalesRep.Name AS SalesRep,
ShipmentItems.ItemName,ShipmentItems.Size1,ShipmentItems.Size2,ShipmentItems.Color,ISNULL(OrderItems.ItemDescription,Item.Description) AS Description,
ISNULL(OrderItems.Quantity,0) AS QtyOrdered,ISNULL(OrderItems.Shipped,0) AS TS,ISNULL(ShipmentItems.Qty,0) AS QtyShipped,ShipmentItems.Row,
ISNULL(OrderItems.PriceEach,0) AS PriceEach,ISNULL(ShipmentItems.Qty,0)*ISNULL(OrderItems.PriceEach,0) AS PriceExt,
ISNULL(OrderItems.WeightEach,0) AS WeightEach,ISNULL(ShipmentItems.Qty,0)*ISNULL(OrderItems.WeightEach,0) AS WeightExt,
ISNULL(OrderItems.CubesEach,0) AS CubesEach,ISNULL(ShipmentItems.Qty,0)*ISNULL(OrderItems.CubesEach,0) AS CubesExt,
Customer.TaxID AS CustomerTaxID,ItemCategory.Name AS CategoryName,ISNULL(Invoice.CCFee,0) AS CCFee,ISNULL(Invoice.MinOrderFee,0) AS MinOrderFee,Invoice.ShipmentID,
ISNULL(Invoice.Surcharge,0) AS Surcharge,ISNULL(Invoice.MaterialSurcharge,0) AS MaterialSurcharge
FROM Invoice
LEFT JOIN Shipment ON Invoice.ShipmentID=Shipment.ID
LEFT JOIN Orders ON Invoice.OrderID=Orders.ID
LEFT JOIN Customer ON Orders.CustomerID=Customer.ID
LEFT JOIN SalesRep ON Orders.SalesRepID=SalesRep.ID
LEFT JOIN ShipmentItems ON Invoice.ShipmentID=ShipmentItems.ShipmentID
LEFT JOIN OrderItems ON ShipmentItems.OrderID=OrderItems.OrderID AND ShipmentItems.Row=OrderItems.Row
LEFT JOIN Item ON ShipmentItems.ItemID=Item.ID
LEFT JOIN ItemCategory ON Item.CategoryID=ItemCategory.ID
WHERE Invoice.ID=@InvoiceID
ORDER BY ShipmentItems.Row", Me.Connection)
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@InvoiceID", Global.System.Data.SqlDbType.BigInt)).Value = InvoiceID
            Me.Adapter.SelectCommand = command
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
