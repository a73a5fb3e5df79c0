Option Strict Off
Option Explicit On

Namespace dsBOLReportTableAdapters

    '''<summary>
    '''Fills dsBOLReport.BOLDataTable: one row per shipped line of the shipments asked for.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class BOLTableAdapter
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

        Public Overloads Overridable Function Fill(ByVal dataTable As dsBOLReport.BOLDataTableDataTable, ByVal ShipmentID As String) As Integer
            Dim command As New Global.System.Data.SqlClient.SqlCommand("SELECT Shipment.ID,Orders.ShipTo,Orders.ShipToAddress1,Orders.ShipToAddress2,Orders.ShipToCity,Orders.ShipToState,Orders.ShipToZip,Orders.ShipToPhone1,
Orders.BillTo,Orders.BillToAddress1,Orders.BillToAddress2,Orders.BillToCity,Orders.BillToState,Orders.BillToZip,
Location.Name AS Loc,Location.Address1 AS LocA1,Location.City AS LocCity,Location.State AS LocState,Location.Zip AS LocZip,
Shipment.ShipDate,Shipment.ShipMethod,Shipment.TrackNumber,Shipment.FOB,Shipment.Memo,Orders.ID AS OrderID,Orders.OrderNumber,Orders.OrderDate,SalesRep.Name AS SalesRep,
ShipmentItems.ItemID,ShipmentItems.ItemName,ISNULL(OrderItems.ItemDescription,Item.Description) AS Description,ShipmentItems.Size1,ShipmentItems.Size2,ShipmentItems.Color,
ISNULL(OrderItems.Quantity,0) AS QtyOrdered,ISNULL(ShipmentItems.Qty,0) AS QtyShipped,ISNULL(OrderItems.PriceEach,0) AS PriceEach,ISNULL(ShipmentItems.Qty,0)*ISNULL(OrderItems.PriceEach,0) AS PriceExt,
ISNULL(OrderItems.WeightEach,0) AS WeightEach,ISNULL(ShipmentItems.Qty,0)*ISNULL(OrderItems.WeightEach,0) AS WeightExt,ISNULL(Shipment.Freight,0) AS Freight,ItemCategory.Name AS CategoryName,
Orders.FreightBilling,Orders.FBName,Orders.FBAddress1,Orders.FBAddress2,Orders.FBCity,Orders.FBState,Orders.FBZip,
ISNULL(Shipment.SubTotal,0) AS Subtotal,Shipment.TrailerNumber,Shipment.SealNumber,ISNULL(Shipment.TrailerWeight,0) AS TrailerWeight,ISNULL(Shipment.Total,0) AS Total,
ISNULL(Item.Seats,0) AS Seats,ISNULL(ShipmentItems.Qty,0)*ISNULL(Item.Seats,0) AS SeatsExt,ISNULL(OrderItems.CubesEach,0) AS Cubes,ISNULL(ShipmentItems.Qty,0)*ISNULL(OrderItems.CubesEach,0) AS CubesExt,
ISNULL(Invoice.Total,0) AS InvoiceTotal,Orders.Memo AS OrderMemo
FROM Shipment
LEFT JOIN Orders ON Shipment.OrderID=Orders.ID
LEFT JOIN Location ON Shipment.LocationID=Location.ID
LEFT JOIN SalesRep ON Orders.SalesRepID=SalesRep.ID
LEFT JOIN Invoice ON Shipment.ID=Invoice.ShipmentID
LEFT JOIN ShipmentItems ON Shipment.ID=ShipmentItems.ShipmentID
LEFT JOIN OrderItems ON ShipmentItems.OrderID=OrderItems.OrderID AND ShipmentItems.Row=OrderItems.Row
LEFT JOIN Item ON ShipmentItems.ItemID=Item.ID
LEFT JOIN ItemCategory ON Item.CategoryID=ItemCategory.ID
WHERE Shipment.ID IN (@ShipmentIDList)
ORDER BY Shipment.ID,ShipmentItems.Row", Me.Connection)
            ' ShipmentID is one shipment ID or a comma-separated list of them (a master BOL); each
            ' becomes its own parameter of the IN list.
            Dim ids() As String = ShipmentID.Split(","c)
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To ids.Length - 1
                names.Add("@ShipmentID" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ShipmentID" & i, Global.System.Data.SqlDbType.BigInt)).Value = CType(ids(i).Trim, Long)
            Next
            command.CommandText = command.CommandText.Replace("@ShipmentIDList", String.Join(",", names))
            Me.Adapter.SelectCommand = command
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
