Option Strict Off
Option Explicit On

Namespace dsLoadSheetTableAdapters

    '''<summary>
    '''Fills dsLoadSheet.WarehouseZonesDataTable with the warehouse zones a load uses.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class WarehouseZonesTableAdapter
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

        Public Overloads Overridable Function Fill(ByVal dataTable As dsLoadSheet.WarehouseZonesDataTableDataTable, ByVal LoadID As Long) As Integer
            Dim command As New Global.System.Data.SqlClient.SqlCommand("SELECT Plants.Name AS PlantName,WarehouseZone.Name AS ZoneName,WarehouseZone.Description,LoadWarehouseZone.Units,
LoadWarehouseZone.EnteredBy,LoadWarehouseZone.EnteredDate,LoadWarehouseZone.EditedBy,LoadWarehouseZone.EditedDate
FROM LoadWarehouseZone
LEFT JOIN WarehouseZone ON LoadWarehouseZone.WarehouseZoneID=WarehouseZone.ID
LEFT JOIN Plants ON WarehouseZone.PlantID=Plants.ID
WHERE LoadWarehouseZone.LoadID=@LoadID
ORDER BY WarehouseZone.Name", Me.Connection)
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LoadID", Global.System.Data.SqlDbType.BigInt)).Value = LoadID
            Me.Adapter.SelectCommand = command
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
