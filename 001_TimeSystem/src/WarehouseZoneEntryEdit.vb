' Provides a form for creating, viewing, editing and deleting warehouse zone records through the
' shared connection MDI.DBConn. On load it fills the zone picker and the plant picker from the
' database, and choosing a zone clears the fields and then fills them through LoadItem. Save
' inserts when txtID is blank and updates when it holds an ID. Delete refuses to remove a zone
' that LoadWarehouseZone rows still reference. Every database method pairs OpenDBConnection with
' CloseDBConnection in a Finally block, so the connection is closed on both success and error.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Math

Public Class WarehouseZoneEntryEdit

    ''' <summary>
    ''' Rebuilds the zone picker from scratch, clearing it first so reloads after a save or delete
    ''' do not duplicate entries, with each entry built from a row's ID and Name.
    ''' </summary>
    Private Sub LoadItems()
        'Populate Names Dropdown - descriptions
        Dim Sqlcmd As New SqlCommand
        Try
            cmbItem.Items.Clear()
            Sqlcmd.Connection = MDI.DBConn

            OpenDBConnection()

            'Load Items
            Sqlcmd.CommandText = "SELECT ID,Name FROM WarehouseZone ORDER BY Name"
            ' The reader runs on the shared connection, so it must be closed before any other
            ' command uses that connection.
            Dim DR2 As SqlDataReader = Sqlcmd.ExecuteReader

            While DR2.Read
                cmbItem.Items.Add(New ListItem(DR2("ID"), DR2("Name")))
            End While
            DR2.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the plant picker the same way; Save reads the selected plant's ID from these entries.
    ''' </summary>
    Private Sub LoadPlants()
        'Populate Names Dropdown - descriptions
        Dim Sqlcmd As New SqlCommand
        Try
            cmbPlant.Items.Clear()
            Sqlcmd.Connection = MDI.DBConn

            OpenDBConnection()

            'Load Plants
            Sqlcmd.CommandText = "SELECT ID,Name FROM Plants ORDER BY Name"
            Dim DR2 As SqlDataReader = Sqlcmd.ExecuteReader

            While DR2.Read
                cmbPlant.Items.Add(New ListItem(DR2("ID"), DR2("Name")))
            End While
            DR2.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Clearing the form blanks txtID, which makes the next Save run an INSERT instead of an
    ''' UPDATE.
    ''' </summary>
    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        ClearForm()
        ' Setting the index to -1 can raise SelectedIndexChanged, which only clears again because
        ' no zone is selected.
        cmbItem.SelectedIndex = -1
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' The plant and zone pickers are not reset here, so the last chosen plant stays selected for a
    ''' new entry.
    ''' </summary>
    Private Sub ClearForm()
        txtID.Text = ""
        txtName.Text = ""
        txtDescription.Text = ""
        txtSize.Text = ""
        txtMin.Text = ""
        cmbType.SelectedIndex = -1
        txtEntered.Text = ""
        txtEdited.Text = ""
        chkInActive.Checked = False
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim SqlCmd As New SqlCommand

        ' Saving needs a name, a type and a plant; if any of them is blank, no database work is
        ' done.
        If txtName.Text <> "" And cmbType.Text <> "" And cmbPlant.Text <> "" Then
            Try
                SqlCmd.Connection = MDI.DBConn

                OpenDBConnection()

                Dim SQLQuery As String
                ' A non-blank txtID means the record already exists, so only that row is updated
                ' and its entry details are left as they are.
                If txtID.Text <> "" Then
                    SQLQuery = "UPDATE WarehouseZone SET Name=@Name,Description=@Description,Size=@Size,MinUsage=@MinUsage,Type=@Type,PlantID=@PlantID,InActive=@InActive," & _
                        "EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID"
                    SqlCmd.Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt)).Value = txtID.Text
                    SqlCmd.CommandText = SQLQuery
                Else
                    ' On insert, the current user fills both EnteredBy and EditedBy. The trailing
                    ' SELECT scope_identity() returns the new row's ID from the same batch.
                    SQLQuery = "INSERT INTO WarehouseZone (Name,Description,Size,MinUsage,Type,PlantID,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,@Size,@MinUsage,@Type,@PlantID,@InActive,GETDATE(),@EditedBy,GETDATE(),@EditedBy);SELECT scope_identity();"
                    SqlCmd.CommandText = SQLQuery
                End If

                SqlCmd.Parameters.Add(New SqlParameter("@Name", SqlDbType.VarChar)).Value = txtName.Text
                SqlCmd.Parameters.Add(New SqlParameter("@Description", SqlDbType.VarChar)).Value = txtDescription.Text
                SqlCmd.Parameters.Add(New SqlParameter("@Size", SqlDbType.Float)).Value = GetValue(txtSize.Text)
                SqlCmd.Parameters.Add(New SqlParameter("@MinUsage", SqlDbType.Float)).Value = GetValue(txtMin.Text)
                SqlCmd.Parameters.Add(New SqlParameter("@Type", SqlDbType.VarChar)).Value = cmbType.Text
                ' The PlantID comes from the selected ListItem's ID, not from the displayed plant
                ' name.
                SqlCmd.Parameters.Add(New SqlParameter("@PlantID", SqlDbType.BigInt)).Value = CType(cmbPlant.SelectedItem, ListItem).ID.ToString
                SqlCmd.Parameters.Add(New SqlParameter("@InActive", SqlDbType.Bit)).Value = chkInActive.Checked
                SqlCmd.Parameters.Add(New SqlParameter("@EditedBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER

                If txtID.Text <> "" Then
                    SqlCmd.ExecuteNonQuery()
                Else
                    'for new entries, get the value of the new ID in the DB that is current
                    txtID.Text = SqlCmd.ExecuteScalar()
                End If

                'Refresh List
                LoadItems()
                ' The zone list is reloaded first so that the saved ID, including a newly inserted
                ' one, is in cmbItem when it is passed on.
                LoadItemInCombo(cmbItem, txtID.Text, True)

            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            Finally
                CloseDBConnection()
            End Try
        Else
            MessageBox.Show("You must enter a Name and Type before saving.", "Required Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Public, so other code can open the form on a given zone ID. If no row matches, the fields
    ''' keep whatever they held before.
    ''' </summary>
    Public Sub LoadItem(ByVal ID As String)
        Dim Sqlcmd As New SqlCommand
        Try
            Sqlcmd.Connection = MDI.DBConn

            OpenDBConnection()

            'Load Zone Info
            Sqlcmd.CommandText = "SELECT * FROM WarehouseZone WHERE ID=@ID"
            Sqlcmd.Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt)).Value = ID

            Dim DR1 As SqlDataReader = Sqlcmd.ExecuteReader
            If DR1.Read Then
                txtID.Text = DR1("ID")
                txtName.Text = DR1("Name")
                txtDescription.Text = DR1("Description")
                txtSize.Text = DR1("Size")
                txtMin.Text = DR1("MinUSage")
                cmbType.Text = DR1("Type")
                ' The plant is matched by the stored PlantID, not by its text.
                LoadItemInCombo(cmbPlant, DR1("PlantID"), True)
                chkInActive.Checked = DR1("InActive")

                ' The audit boxes show "user - date" built from the entry and edit columns.
                txtEntered.Text = DR1("EnteredBy") & " - " & DR1("EnteredDate")
                txtEdited.Text = DR1("EditedBy") & " - " & DR1("EditedDate")
            End If
            DR1.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Dim message As DialogResult = MessageBox.Show("Are you sure you want to permanently delete the selected Item? This cannot be undone.", "Delete Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Dim SQLCmd As New SqlCommand
        ' Nothing happens unless the user answers Yes.
        If (message = Windows.Forms.DialogResult.Yes) Then
            'only delete if an ID actually exists - otherwise it is a new entry
            If txtID.Text <> "" Then
                Try
                    SQLCmd.Connection = MDI.DBConn

                    OpenDBConnection()

                    'CHECK if the zone is used by any loads - prevent deletion of the zone if 1 or more records exist
                    '------------------------
                    SQLCmd.CommandText = "SELECT ISNULL(COUNT(ID),0) FROM LoadWarehouseZone WHERE WarehouseZoneID=@ID"
                    SQLCmd.Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt)).Value = txtID.Text
                    Dim NumRecords As Long = SQLCmd.ExecuteScalar

                    ' For example, a count of 3 blocks the delete with a message, while a count of
                    ' 0 lets the DELETE run.
                    If NumRecords > 0 Then
                        MessageBox.Show("This Item cannot be deleted because it is used by one or more Load.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        'Execute delete statement
                        '-------------------------
                        SQLCmd.CommandText = "DELETE FROM WarehouseZone WHERE ID=@ID"
                        SQLCmd.ExecuteNonQuery()

                        'Clear all values on Form
                        ClearForm()

                        'Reload Items Dropdown
                        LoadItems()
                    End If


                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                Finally
                    CloseDBConnection()
                End Try
            Else
                'clear form again just to be cautious
                ClearForm()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The form opens at the top-left corner, and the type choices are the fixed values Load, Mixed
    ''' and Stock.
    ''' </summary>
    Private Sub FormEntryEdit_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Left = 0
        Me.Top = 0

        cmbType.Items.Add("Load")
        cmbType.Items.Add("Mixed")
        cmbType.Items.Add("Stock")

        LoadItems()
        LoadPlants()
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbItem.SelectedIndexChanged
        ' Clearing first means that deselecting leaves a blank form and that no values from the
        ' previous zone remain.
        ClearForm()

        If cmbItem.SelectedIndex >= 0 Then
            If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
                LoadItem(CType(cmbItem.SelectedItem, ListItem).ID.ToString)
            End If
        End If
    End Sub

End Class
