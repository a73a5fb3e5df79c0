Option Strict Off
Option Explicit On

Namespace dsPackingSlipReportTableAdapters

    '''<summary>
    '''Fills dsPackingSlipReport.PackingSlipDataTable with the lines of one shipment.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class PackingSlipTableAdapter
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

        Public Overloads Overridable Function Fill(ByVal dataTable As dsPackingSlipReport.PackingSlipDataTableDataTable, ByVal ShipmentID As Long) As Integer
            Dim command As New Global.System.Data.SqlClient.SqlCommand("SELECT Shipment.ID AS ShipmentID,Shipment.ShipDate,Shipment.ShipMethod,Shipment.TrackNumber,Orders.ID AS OrderID,Orders.OrderNumber,Orders.OrderDate,
Customer.Name AS CustomerName,Orders.ShipTo,Orders.ShipToAddress1,Orders.ShipToAddress2,Orders.ShipToCity,Orders.ShipToState,Orders.ShipToZip,Orders.ShipToPhone1,
Orders.BillTo,Orders.BillToAddress1,Orders.BillToAddress2,Orders.BillToCity,Orders.BillToState,Orders.BillToZip,
ShipmentItems.Row,ShipmentItems.ItemName,ISNULL(OrderItems.ItemDescription,Item.Description) AS Description,ShipmentItems.Size1,ShipmentItems.Size2,ShipmentItems.Color,
ISNULL(OrderItems.Quantity,0) AS QtyOrdered,ISNULL(ShipmentItems.Qty,0) AS QtyShipped,Orders.Memo AS OrderMemo
FROM Shipment
LEFT JOIN Orders ON Shipment.OrderID=Orders.ID
LEFT JOIN Customer ON Orders.CustomerID=Customer.ID
LEFT JOIN ShipmentItems ON Shipment.ID=ShipmentItems.ShipmentID
LEFT JOIN OrderItems ON ShipmentItems.OrderID=OrderItems.OrderID AND ShipmentItems.Row=OrderItems.Row
LEFT JOIN Item ON ShipmentItems.ItemID=Item.ID
WHERE Shipment.ID=@ShipmentID
ORDER BY ShipmentItems.Row", Me.Connection)
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ShipmentID", Global.System.Data.SqlDbType.BigInt)).Value = ShipmentID
            Me.Adapter.SelectCommand = command
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
