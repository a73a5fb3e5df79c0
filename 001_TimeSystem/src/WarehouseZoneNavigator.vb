''' <summary>
''' Lists the warehouse zones; opening one shows it in Warehouse Zone Entry/Edit.
''' </summary>
Public Class WarehouseZoneNavigator

    Private Sub WarehouseZoneNavigator_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The navigator opens at the top-left corner of its container and fills the grid
        ' immediately.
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
            ' the current table. The column count of eight matches the eight values per row.
            dgItems.Rows.Clear()
            dgItems.ColumnCount = 8
            dgItems.AllowUserToDeleteRows = False
            dgItems.AllowUserToOrderColumns = False
            dgItems.AllowUserToAddRows = False
            dgItems.Columns(0).HeaderText = "ID"
            dgItems.Columns(1).HeaderText = "Name"
            dgItems.Columns(2).HeaderText = "Description"
            dgItems.Columns(3).HeaderText = "Type"
            dgItems.Columns(4).HeaderText = "Plant"
            dgItems.Columns(5).HeaderText = "Size"
            dgItems.Columns(6).HeaderText = "Min Usage"
            dgItems.Columns(7).HeaderText = "InActive"

            ' Zones are sorted by name, and the LEFT JOIN keeps zones without a plant, which show
            ' an empty Plant cell.
            Sqlcmd.CommandText = "SELECT WarehouseZone.ID,WarehouseZone.Name,WarehouseZone.Description,WarehouseZone.Type,Plants.Name AS PlantName,WarehouseZone.Size,WarehouseZone.MinUsage,WarehouseZone.InActive" &
                " FROM WarehouseZone LEFT JOIN Plants ON WarehouseZone.PlantID=Plants.ID ORDER BY WarehouseZone.Name"
            Dim DR As SqlDataReader = Sqlcmd.ExecuteReader
            While DR.Read
                ' Values go in exactly as read from the reader, so a NULL field shows as an empty
                ' cell.
                dgItems.Rows.Add(DR("ID"), DR("Name"), DR("Description"), DR("Type"), DR("PlantName"), DR("Size"), DR("MinUsage"), DR("InActive"))
            End While
            DR.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub OpenSelected()
        If dgItems.CurrentRow Is Nothing Then Exit Sub

        ' WarehouseZoneEntryEdit is the VB default form instance, so repeated opens reuse one
        ' window.
        WarehouseZoneEntryEdit.MdiParent = Me.MdiParent
        WarehouseZoneEntryEdit.Show()
        WarehouseZoneEntryEdit.WindowState = FormWindowState.Normal
        ' The selected zone ID from column 0 is set in the form's combo first, passed as the raw
        ' cell value. It is then given as text to LoadItem.
        LoadItemInCombo(WarehouseZoneEntryEdit.cmbItem, dgItems.CurrentRow.Cells(0).Value, True)
        WarehouseZoneEntryEdit.LoadItem(dgItems.CurrentRow.Cells(0).Value.ToString)
        WarehouseZoneEntryEdit.BringToFront()
    End Sub

    Private Sub btnOpen_Click(sender As System.Object, e As System.EventArgs) Handles btnOpen.Click
        OpenSelected()
    End Sub

    Private Sub dgItems_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgItems.CellDoubleClick
        ' RowIndex is -1 for a double-click on the header, and that opens nothing.
        If e.RowIndex >= 0 Then OpenSelected()
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        LoadGrid()
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

End Class
