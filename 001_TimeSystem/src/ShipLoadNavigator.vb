''' <summary>
''' Lists the loads; opening one shows it in the Load Builder.
''' </summary>
Public Class ShipLoadNavigator

    Private Sub ShipLoadNavigator_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The navigator opens at the top-left corner of its container and fills the grid at once.
        Me.Left = 0
        Me.Top = 0

        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        Dim Sqlcmd As New SqlCommand
        Try
            Sqlcmd.Connection = MDI.DBConn

            OpenDBConnection()

            ' Each call clears the rows and resets the columns, so Refresh rebuilds the list from
            ' current data. The column count of eight matches the eight values added per row.
            dgItems.Rows.Clear()
            dgItems.ColumnCount = 8
            dgItems.AllowUserToDeleteRows = False
            dgItems.AllowUserToOrderColumns = False
            dgItems.AllowUserToAddRows = False
            dgItems.Columns(0).HeaderText = "Load ID"
            dgItems.Columns(1).HeaderText = "Load Date"
            dgItems.Columns(2).HeaderText = "Ship Date"
            dgItems.Columns(3).HeaderText = "Ship Method"
            dgItems.Columns(4).HeaderText = "Plant"
            dgItems.Columns(5).HeaderText = "Ship From"
            dgItems.Columns(6).HeaderText = "Orders"
            dgItems.Columns(7).HeaderText = "Shipments"

            ' Orders counts distinct order IDs among the load's items, and Shipments counts
            ' shipment rows on the load. The LEFT JOINs keep loads that have no plant or location,
            ' and the newest load ID comes first.
            Sqlcmd.CommandText = "SELECT Loads.ID,Loads.LoadDate,Loads.ShipDate,Loads.ShipMethod,Plants.Name AS PlantName,Location.Name AS LocationName," &
                "(SELECT COUNT(DISTINCT OrderID) FROM LoadItems WHERE LoadItems.LoadID=Loads.ID) AS Orders,(SELECT COUNT(ID) FROM Shipment WHERE Shipment.LoadID=Loads.ID) AS Shipments" &
                " FROM Loads LEFT JOIN Plants ON Loads.PlantID=Plants.ID LEFT JOIN Location ON Loads.LocationID=Location.ID ORDER BY Loads.ID DESC"
            Dim DR As SqlDataReader = Sqlcmd.ExecuteReader
            While DR.Read
                ' Both dates pass through DateText, so a NULL date shows as an empty cell.
                dgItems.Rows.Add(DR("ID"), DateText(DR("LoadDate")), DateText(DR("ShipDate")), DR("ShipMethod"), DR("PlantName"), DR("LocationName"), DR("Orders"), DR("Shipments"))
            End While
            DR.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Function DateText(ByVal Value As Object) As String
        If IsDBNull(Value) Then Return ""
        ' ToShortDateString formats the value with the current culture's short date pattern.
        Return CDate(Value).ToShortDateString
    End Function

    Private Sub OpenSelected()
        If dgItems.CurrentRow Is Nothing Then Exit Sub

        ' ShipLoadBuilder here is the VB default form instance, so every open reuses one window
        ' and loads the chosen load ID from column 0 into it.
        ShipLoadBuilder.MdiParent = Me.MdiParent
        ShipLoadBuilder.Show()
        ShipLoadBuilder.WindowState = FormWindowState.Normal
        ShipLoadBuilder.LoadItem(dgItems.CurrentRow.Cells(0).Value.ToString)
        ShipLoadBuilder.BringToFront()
    End Sub

    Private Sub btnOpen_Click(sender As System.Object, e As System.EventArgs) Handles btnOpen.Click
        OpenSelected()
    End Sub

    Private Sub dgItems_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgItems.CellDoubleClick
        ' A double-click on the header row gives RowIndex -1 and is ignored.
        If e.RowIndex >= 0 Then OpenSelected()
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        LoadGrid()
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' Dispose closes the form and releases it.
        Me.Dispose()
    End Sub

End Class
