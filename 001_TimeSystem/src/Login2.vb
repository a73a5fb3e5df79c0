''' <summary>
''' Login form that picks a database and checks user credentials before unlocking the MDI parent
''' window. On load, LoadItems fills the combo with four entries. Each entry pairs a connection
''' string from settings with a display name, and the last-used entry is preselected. On login, the
''' chosen connection string is saved and copied into MDI's connection objects. Then CheckUserName
''' queries the User table through MDI.DBConn, which sets MDI.CURRENTUSERID on success. A successful
''' login loads company setup, passes a version gate, builds the reporting setup and closes the
''' form, optionally opening the clock in/out child.
''' </summary>
Public Class Login2

    Private Sub LoadItems()
        Try
            cmbDatabase.Items.Clear()
            cmbDatabase.Sorted = True

            'ADD SERVERS
            cmbDatabase.Items.Add(New ListItem(My.Settings.DBCONNECTIONFusionLocal, "NORTHWIND TRADERS"))
            ' Each ListItem carries the connection string as ID and the caption as Name;
            ' btnLogin_Click reads both back from the selected item.
            cmbDatabase.Items.Add(New ListItem(My.Settings.DBCONNECTIONFusionRemote, "NORTHWIND TRADERS - REMOTE"))
            cmbDatabase.Items.Add(New ListItem(My.Settings.DBCONNECTIONTestLocal, "TEST DATABASE"))
            cmbDatabase.Items.Add(New ListItem(My.Settings.DBCONNECTIONTest, "TEST DATABASE - REMOTE"))

            ' DefaultDBName stores a connection string, since btnLogin_Click saves the item's ID,
            ' so the lookup matches against IDs. When the setting is empty, nothing is
            ' preselected.
            If My.Settings.DefaultDBName <> "" Then
                LoadItemInCombo(cmbDatabase, My.Settings.DefaultDBName, True)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Dim Valid As Boolean

        ' SelectedIndex is -1 when nothing is chosen, so the casts below never see a missing item.
        If cmbDatabase.SelectedIndex >= 0 Then
            ' Saved before the credential check, so the chosen database is remembered even when
            ' the login then fails.
            My.Settings.DefaultDBName = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString
            My.Settings.Save()

            MDI.Text = "Time System - " & CType(cmbDatabase.SelectedItem, ListItem).Name.ToString
            ' Every MDI connection gets the same string. DBConn must be set before CheckUserName
            ' runs, because the query uses it.
            MDI.DBConn.ConnectionString = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString
            MDI.DBConn2.ConnectionString = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString
            MDI.DBConn3.ConnectionString = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString
            MDI.DBConn4.ConnectionString = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString
            MDI.DBConn5.ConnectionString = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString
            MDI.DBConn6.ConnectionString = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString
            MDI.DBConn9.ConnectionString = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString
            MDI.DBConn10.ConnectionString = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString

            MDI.DBConnectionString = CType(cmbDatabase.SelectedItem, ListItem).ID.ToString

            ' Besides returning the result, a match stores the user's ID in MDI.CURRENTUSERID.
            Valid = CheckUserName(txtUserName.Text, txtPassword.Text)
            If Valid Then
                LoadCompanySetup()
                MDI.MenuStrip.Enabled = True

                MDI.CURRENTUSER = txtUserName.Text
                MDI.ToolStripStatusLabel.Text = txtUserName.Text
                MDI.MenuStrip.Enabled = True

                ' If the major version is below MINAPPVERSION, the message is shown and End
                ' terminates the whole application.
                If My.Application.Info.Version.Major >= MDI.MINAPPVERSION Then
                    MDI.TimeSystemReportingSetup = New TimeSystemReportingClass.SetupClass(MDI.DBConnectionString, MDI.COMPANYNAME1, MDI.COMPANYADDRESS1, MDI.COMPANYCITY & ", " & MDI.COMPANYSTATE & " " & MDI.COMPANYZIP, MDI.COMPANYPHONE)

                    If My.Settings.WorkstationName = "" Then
                        MsgBox("Workstation Settings have not been configured on this machine. Please go to File --> Workstation Settings.")
                    End If
                    
                    Close()
                    ' The setting is a string, so it is compared with CStr(True), i.e. "True".
                    If My.Settings.ClockInOutStation = CStr(True) Then
                        If ValidatePermission("Time System - Clock In/Out") Then
                            With ClockInOut
                                .MdiParent = MDI
                                .Show()
                                .WindowState = FormWindowState.Maximized
                            End With
                        End If
                    End If

                Else
                    MessageBox.Show("You must update the software before logging in..", "Invalid Software Version", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End
                End If

            Else
                MessageBox.Show("Invalid User Name or Password. Please try again.", "Invalid Login", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPassword.Select()
            End If
        Else
            MessageBox.Show("You must select a database.", "No Database Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        ' CURRENTUSERID is only filled by a successful CheckUserName. An empty value means nobody
        ' is logged in, so cancelling quits the application instead of just closing the form.
        If MDI.CURRENTUSERID = "" Then
            End
        End If
    End Sub

    Private Function CheckUserName(ByVal Username As String, ByVal Password As String) As Boolean
        Dim Valid As Boolean

        Dim SQLCommand As New SqlClient.SqlCommand

        Try
            ' ISNULL makes a NULL InActive count as active; a row comes back only for a matching,
            ' active user.
            SQLCommand.CommandText = "SELECT ISNULL(ID,0) AS ID FROM [User] WHERE [UserName] = @UserName AND [Password] = @Password AND ISNULL(InActive,0)=0"

            SQLCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UserName", SqlDbType.VarChar)).Value = Username
            SQLCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Password", SqlDbType.VarChar)).Value = Password

            SQLCommand.Connection = MDI.DBConn
            OpenDBConnection()

            Dim dr1 As SqlClient.SqlDataReader = SQLCommand.ExecuteReader()

            ' Only the first row is read, so if several rows match, the first ID is used.
            If dr1.Read Then
                Valid = True
                MDI.CURRENTUSERID = CStr(dr1("ID"))
            Else
                Valid = False
            End If

            dr1.Close()
        Catch ex As Exception
            ' Any failure returns False, so the caller also shows its invalid-login message after
            ' this one.
            MessageBox.Show("Error connecting to Database. Check network connection and try again.", "Error Connecting To DB", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Valid = False
        Finally
            CloseDBConnection()
        End Try

        Return Valid
    End Function

    Private Sub Login_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadItems()

    End Sub

End Class
