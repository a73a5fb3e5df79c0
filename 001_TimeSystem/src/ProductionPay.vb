Module ProductionPayMod

    ''' <summary>
    ''' Refills the current user's rows of tmpProductionPay, which the production pay, Kronos export
    ''' and line production detail reports read by UserName: each line's production in the period is
    ''' credited, per day, to each employee of that line with approved time on that day.
    ''' </summary>
    Public Sub BuildProductionPayData(ByVal StartDate As Date, ByVal EndDate As Date)
        Dim cmd As New SqlClient.SqlCommand

        Try
            Cursor.Current = Cursors.WaitCursor

            cmd.Connection = MDI.DBConn

            OpenDBConnection()

            cmd.Parameters.Add("@UserName", SqlDbType.VarChar, 50).Value = MDI.CURRENTUSER
            cmd.Parameters.Add("@StartDate", SqlDbType.DateTime).Value = StartDate
            cmd.Parameters.Add("@EndDate", SqlDbType.DateTime).Value = EndDate

            cmd.CommandText = "DELETE FROM tmpProductionPay WHERE UserName=@UserName"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "INSERT INTO tmpProductionPay (EmployeeID,ProductionDate,Amount,UserName) " & _
                "SELECT LineEmployees.ID,LineProduction.ProductionDate,LineProduction.Amount,@UserName " & _
                "FROM LineProduction INNER JOIN LineEmployees ON LineProduction.LineID=LineEmployees.LineID " & _
                "WHERE CAST(LineProduction.ProductionDate AS DATE) BETWEEN CAST(@StartDate AS DATE) AND CAST(@EndDate AS DATE) " & _
                "AND EXISTS (SELECT TimeSystemData.ID FROM TimeSystemData WHERE TimeSystemData.EmployeeID=LineEmployees.ID AND TimeSystemData.Approved=1 " & _
                "AND TimeSystemData.TotalTime>0 AND CAST(TimeSystemData.PunchDate AS DATE)=CAST(LineProduction.ProductionDate AS DATE))"
            cmd.ExecuteNonQuery()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try

    End Sub

End Module
