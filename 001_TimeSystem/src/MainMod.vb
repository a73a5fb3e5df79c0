''' <summary>
''' Helpers shared by the screens: the MDI connections, permission checks, combo selection,
''' number reading, the company setup and the employees' SSN decrypt.
''' </summary>
Module MainMod

    ''' <summary>
    ''' True when the logged-in user (MDI.CURRENTUSERID) holds the named permission. Runs on
    ''' DBConn9, so a screen may check a permission while DBConn is in use.
    ''' </summary>
    Public Function ValidatePermission(ByVal PermissionName As String) As Boolean
        Dim cmd As New SqlCommand
        Dim Valid As Boolean = False

        Try
            cmd.CommandText = "SELECT COUNT(*) FROM UserPermission WHERE UserID = @UserID AND PermissionName = @PermissionName"
            cmd.Parameters.Add(New SqlParameter("@UserID", SqlDbType.BigInt)).Value = GetValue(MDI.CURRENTUSERID)
            cmd.Parameters.Add(New SqlParameter("@PermissionName", SqlDbType.VarChar)).Value = PermissionName
            cmd.Connection = MDI.DBConn9

            If MDI.DBConn9.State = ConnectionState.Closed Then
                MDI.DBConn9.Open()
            End If

            Valid = GetValue(cmd.ExecuteScalar) > 0
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            MDI.DBConn9.Close()
        End Try

        Return Valid
    End Function

    'SQL Connections: each opens its MDI connection when it is closed; closing a closed one does nothing.
    Public Sub OpenDBConnection()
        If MDI.DBConn.State = ConnectionState.Closed Then
            MDI.DBConn.Open()
        End If
    End Sub

    Public Sub CloseDBConnection()
        MDI.DBConn.Close()
    End Sub

    Public Sub OpenDBConnection2()
        If MDI.DBConn2.State = ConnectionState.Closed Then
            MDI.DBConn2.Open()
        End If
    End Sub

    Public Sub CloseDBConnection2()
        MDI.DBConn2.Close()
    End Sub

    Public Sub OpenDBConnection3()
        If MDI.DBConn3.State = ConnectionState.Closed Then
            MDI.DBConn3.Open()
        End If
    End Sub

    Public Sub CloseDBConnection3()
        MDI.DBConn3.Close()
    End Sub

    Public Sub OpenDBConnection4()
        If MDI.DBConn4.State = ConnectionState.Closed Then
            MDI.DBConn4.Open()
        End If
    End Sub

    Public Sub CloseDBConnection4()
        MDI.DBConn4.Close()
    End Sub

    Public Sub OpenDBConnection5()
        If MDI.DBConn5.State = ConnectionState.Closed Then
            MDI.DBConn5.Open()
        End If
    End Sub

    Public Sub CloseDBConnection5()
        MDI.DBConn5.Close()
    End Sub

    Public Sub OpenDBConnection10()
        If MDI.DBConn10.State = ConnectionState.Closed Then
            MDI.DBConn10.Open()
        End If
    End Sub

    Public Sub CloseDBConnection10()
        MDI.DBConn10.Close()
    End Sub

    ''' <summary>
    ''' The value as a number: 0 for Nothing, DBNull, "" or text that is not a number.
    ''' </summary>
    Public Function GetValue(ByVal Value As Object) As Double
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsNumeric(Value) Then
            Return 0
        End If
        Return CDbl(Value)
    End Function

    ''' <summary>
    ''' Selects the first ListItem whose ID (ByID True) or Name (ByID False) equals Value as text.
    ''' </summary>
    Public Sub LoadItemInCombo(ByVal cmb As ComboBox, ByVal Value As Object, ByVal ByID As Boolean)
        For i As Integer = 0 To cmb.Items.Count - 1
            Dim Item As ListItem = CType(cmb.Items(i), ListItem)
            If (ByID AndAlso Convert.ToString(Item.ID) = Convert.ToString(Value)) OrElse (Not ByID AndAlso Convert.ToString(Item.Name) = Convert.ToString(Value)) Then
                cmb.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills MDI's company, footer, rate, SSCC, default shipping label, Cyroc and version fields
    ''' from the Company row. Without a row the fields keep their values.
    ''' </summary>
    Public Sub LoadCompanySetup()
        Dim cmd As New SqlCommand

        Try
            cmd.CommandText = "SELECT * FROM Company"
            cmd.Connection = MDI.DBConn
            OpenDBConnection()

            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                MDI.COMPANYNAME1 = dr("COMPANYNAME1").ToString
                MDI.COMPANYADDRESS1 = dr("COMPANYADDRESS1").ToString
                MDI.COMPANYADDRESS2 = dr("COMPANYADDRESS2").ToString
                MDI.COMPANYCITY = dr("COMPANYCITY").ToString
                MDI.COMPANYSTATE = dr("COMPANYSTATE").ToString
                MDI.COMPANYZIP = dr("COMPANYZIP").ToString
                MDI.COMPANYPHONE = dr("COMPANYPHONE").ToString
                MDI.COMPANYFAX = dr("COMPANYFAX").ToString
                MDI.COMPANYEMAIL = dr("COMPANYEMAIL").ToString
                MDI.COMPANYWEBSITE = dr("COMPANYWEBSITE").ToString
                MDI.COMPANYEMAILHOST = dr("COMPANYEMAILHOST").ToString
                MDI.COMPANYEMAILUSER = dr("COMPANYEMAILUSER").ToString
                MDI.COMPANYEMAILPASSWORD = dr("COMPANYEMAILPASSWORD").ToString

                MDI.MINAPPVERSION = GetValue(dr("MINAPPVERSION"))

                MDI.NoPhotoAvailableImage = dr("NoPhotoAvailableImage").ToString
                MDI.EmployeeImageHeight = GetValue(dr("EmployeeImageHeight"))
                MDI.EmployeeImageWidth = GetValue(dr("EmployeeImageWidth"))

                MDI.COMPANYMESSAGE = dr("COMPANYMESSAGE").ToString
                MDI.COMPANYMESSAGECOLOR = GetValue(dr("COMPANYMESSAGECOLOR"))

                MDI.ALLOWMANUALPUNCH = GetValue(dr("ALLOWMANUALPUNCH")) <> 0

                MDI.FUELSURCHARGERATE = GetValue(dr("FUELSURCHARGERATE"))
                MDI.TAXRATE = GetValue(dr("TAXRATE"))

                MDI.PackingSlipReportFooter = dr("PackingSlipReportFooter").ToString
                MDI.InvoiceReportFooter = dr("InvoiceReportFooter").ToString

                MDI.CyrocIP = dr("CyrocIP").ToString
                MDI.CyrocPort = dr("CyrocPort").ToString

                MDI.DefaultShippingLabelID = GetValue(dr("DefaultShippingLabelID"))

                MDI.SSCC_AppIdentifier = dr("SSCC_AppIdentifier").ToString
                MDI.SSCC_ExensionDigit = dr("SSCC_ExensionDigit").ToString
                MDI.SSCC_CompanyPrefix = dr("SSCC_CompanyPrefix").ToString
            End If
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' SSNs are kept encrypted with MDI.EncryptionKey. Writes each employee's readable SSN into
    ''' tmpSSN, which the employment history report shows.
    ''' </summary>
    Public Sub DecryptSSNTemp()
        Dim cmd As New SqlCommand

        Try
            cmd.CommandText = "UPDATE LineEmployees SET tmpSSN = CONVERT(varchar(50), DECRYPTBYPASSPHRASE(@Key, SSN))"
            cmd.Parameters.Add(New SqlParameter("@Key", SqlDbType.VarChar)).Value = MDI.EncryptionKey
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Clears the readable SSNs that DecryptSSNTemp wrote; the encrypted SSN stays.
    ''' </summary>
    Public Sub DecryptSSNTempRemove()
        Dim cmd As New SqlCommand

        Try
            cmd.CommandText = "UPDATE LineEmployees SET tmpSSN = NULL"
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

End Module
