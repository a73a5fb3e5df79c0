''' <summary>
''' Adds one entry to the EDILog table on the shared MDI.DBConn4 connection and returns the new
''' row's identity, closing the connection whether or not the insert succeeds.
''' </summary>
Module EDI

    Function LogEDI(ByVal FileName As String, ByVal Description As String, Optional ByVal ErrorNote As String = "") As Long
        Dim cmd As New SqlClient.SqlCommand
        Try
            OpenDBConnection4()

            ' The insert and SELECT scope_identity() run as one batch, so ExecuteScalar returns
            ' the identity created by this insert.
            cmd.CommandText = "INSERT INTO EDILog (LogDate,FileName,Description,EnteredBy,ErrorNote) VALUES (GETDATE(),@FileName,@Description,@EnteredBy,@ErrorNote);SELECT scope_identity();"
            cmd.Connection = MDI.DBConn4
            cmd.Parameters.Add(New SqlClient.SqlParameter("@FileName", SqlDbType.VarChar)).Value = FileName
            cmd.Parameters.Add(New SqlClient.SqlParameter("@Description", SqlDbType.VarChar)).Value = Description
            cmd.Parameters.Add(New SqlClient.SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmd.Parameters.Add(New SqlClient.SqlParameter("@ErrorNote", SqlDbType.VarChar)).Value = ErrorNote
            ' scope_identity() comes back as a decimal, which CLng converts to the Long result.
            Return CLng(cmd.ExecuteScalar)

        Catch ex As Exception
            ' After an error is shown, the function ends without a Return, so callers get 0.
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection4()
        End Try
    End Function

End Module
