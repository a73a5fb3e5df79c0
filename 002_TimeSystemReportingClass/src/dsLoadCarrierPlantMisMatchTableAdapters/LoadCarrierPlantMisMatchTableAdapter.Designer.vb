Option Strict Off
Option Explicit On

Namespace dsLoadCarrierPlantMisMatchTableAdapters

    '''<summary>
    '''Fills dsLoadCarrierPlantMisMatch.LoadCarrierPlantMisMatchDataTable: each order on a load whose ship method (carrier) or plant is not the load's.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class LoadCarrierPlantMisMatchTableAdapter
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

        Public Overloads Overridable Function Fill(ByVal dataTable As dsLoadCarrierPlantMisMatch.LoadCarrierPlantMisMatchDataTableDataTable) As Integer
            Dim command As New Global.System.Data.SqlClient.SqlCommand("SELECT DISTINCT Loads.ID AS LoadID,Loads.LoadDate,Loads.ShipMethod AS LoadShipMethod,LoadPlants.Name AS LoadPlantName,
Orders.ID AS OrderID,Orders.OrderNumber,Customer.Name AS CustomerName,Orders.ShipMethod AS OrderShipMethod,OrderPlants.Name AS OrderPlantName
FROM Loads
INNER JOIN LoadItems ON Loads.ID=LoadItems.LoadID
INNER JOIN Orders ON LoadItems.OrderID=Orders.ID
LEFT JOIN Customer ON Orders.CustomerID=Customer.ID
LEFT JOIN Plants LoadPlants ON Loads.PlantID=LoadPlants.ID
LEFT JOIN Plants OrderPlants ON Orders.PlantID=OrderPlants.ID
WHERE ISNULL(Loads.ShipMethod,'')<>ISNULL(Orders.ShipMethod,'') OR ISNULL(Loads.PlantID,0)<>ISNULL(Orders.PlantID,0)
ORDER BY Loads.ID,Orders.ID", Me.Connection)
            Me.Adapter.SelectCommand = command
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
