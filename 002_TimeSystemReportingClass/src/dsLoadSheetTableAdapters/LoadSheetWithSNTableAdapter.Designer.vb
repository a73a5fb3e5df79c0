Option Strict Off
Option Explicit On

Namespace dsLoadSheetTableAdapters

    '''<summary>
    '''Fills dsLoadSheet.LoadSheetWithSNDataTable: as the load sheet, with one row per serial number assigned to each load item.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class LoadSheetWithSNTableAdapter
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

        Public Overloads Overridable Function Fill(ByVal dataTable As dsLoadSheet.LoadSheetWithSNDataTableDataTable, ByVal LoadID As Long) As Integer
            Dim command As New Global.System.Data.SqlClient.SqlCommand("SELECT Loads.ID AS LoadID,Loads.LoadDate,Loads.ShipDate,Loads.TrackNumber,Loads.SealNumber,Loads.ShipMethod,Loads.TotalCubes,Loads.TotalWeight,Loads.TotalPieces,Loads.PrePaid,
LoadItems.ID AS LoadItemID,LoadItems.StopNumber,LoadItems.LoadQty,LoadItems.OrderID,OrderItems.Row,OrderItems.ItemName,OrderItems.Size1,OrderItems.Size2,OrderItems.Color,
OrderItems.ItemID,OrderItems.Size1ID,OrderItems.Size2ID,OrderItems.ColorID,Customer.Name AS CustomerName,
Orders.ShipTo,Orders.ShipToAddress1,Orders.ShipToAddress2,Orders.ShipToCity,Orders.ShipToState,Orders.ShipToZip,Orders.ShipToPhone1,Orders.ShipToPhone2,Orders.ShipToCell,Orders.ShipToFax,Orders.ShipToEmail,
Orders.OrderNumber,Orders.OrderDate,(SELECT COUNT(*) FROM ItemSN ProdSN WHERE ProdSN.BCScannedOrderID=LoadItems.OrderID AND ProdSN.BCScannedOrderRow=LoadItems.OrderRow) AS ProdQty,
ItemSN.ID AS SN,Loads.WarehouseLocation AS LoadWarehouseLocation,ItemSN.WarehouseLocation,ItemSN.ScannedDate,ItemSN.ScannedLine,
ItemSN.LoadSNScanDate,ItemSN.LoadSNScanBy,ItemSN.LoadSNEmployeeBadge AS LoadSNEmployeeBadgee,CAST(CAST(Orders.RequestedShipDate AS DATE) AS VARCHAR(10)) AS ScheduleDate2
FROM Loads
INNER JOIN LoadItems ON Loads.ID=LoadItems.LoadID
LEFT JOIN OrderItems ON LoadItems.OrderID=OrderItems.OrderID AND LoadItems.OrderRow=OrderItems.Row
LEFT JOIN Orders ON LoadItems.OrderID=Orders.ID
LEFT JOIN Customer ON Orders.CustomerID=Customer.ID
LEFT JOIN ItemSN ON LoadItems.ID=ItemSN.LoadItemID
WHERE Loads.ID=@LoadID
ORDER BY LoadItems.StopNumber,LoadItems.OrderID,OrderItems.Row,ItemSN.ID", Me.Connection)
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LoadID", Global.System.Data.SqlDbType.BigInt)).Value = LoadID
            Me.Adapter.SelectCommand = command
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
