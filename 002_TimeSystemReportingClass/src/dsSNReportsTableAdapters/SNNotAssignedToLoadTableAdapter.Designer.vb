Option Strict Off
Option Explicit On

Namespace dsSNReportsTableAdapters

    '''<summary>
    '''Fills dsSNReports.SNNotAssignedToLoadDataTable: serials (ItemSN) neither assigned to a load nor shipped.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class SNNotAssignedToLoadTableAdapter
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

        Public Overloads Overridable Function Fill(ByVal dataTable As dsSNReports.SNNotAssignedToLoadDataTableDataTable) As Integer
            Dim command As New Global.System.Data.SqlClient.SqlCommand("SELECT ItemSN.ID AS SN,ItemSN.BCScannedOrderID AS OrderID,ItemSN.BCScannedOrderRow AS OrderRow,Orders.OrderNumber,Customer.Name AS CustomerName,
OrderItems.ItemName,OrderItems.Size1,OrderItems.Size2,OrderItems.Color,ItemSN.ScannedDate,ItemSN.ScannedLine,ItemSN.WarehouseLocation
FROM ItemSN
LEFT JOIN Orders ON ItemSN.BCScannedOrderID=Orders.ID
LEFT JOIN Customer ON Orders.CustomerID=Customer.ID
LEFT JOIN OrderItems ON ItemSN.BCScannedOrderID=OrderItems.OrderID AND ItemSN.BCScannedOrderRow=OrderItems.Row
WHERE ISNULL(ItemSN.LoadID,0)=0 AND ISNULL(ItemSN.ShipmentID,0)=0
ORDER BY ItemSN.ID", Me.Connection)
            Me.Adapter.SelectCommand = command
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
