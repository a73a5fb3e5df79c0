Option Strict Off
Option Explicit On

Namespace dsProductionTableAdapters

    '''<summary>
    '''Fills dsProduction.LineProductionDataTable: per line and day, the employees punched, their hours (TotalTime is minutes) and the labor cost at their base rate.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class LineProductionTableAdapter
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

        Public Overloads Overridable Function Fill(ByVal dataTable As dsProduction.LineProductionDataTableDataTable, ByVal StartDate As Date, ByVal EndDate As Date) As Integer
            Dim command As New Global.System.Data.SqlClient.SqlCommand("SELECT ISNULL(Lines.Name,'') AS LineName,CAST(TimeSystemData.PunchDate AS DATE) AS ProductionDate,COUNT(DISTINCT TimeSystemData.EmployeeID) AS Employees,
SUM(CAST(ISNULL(TimeSystemData.TotalTime,0) AS FLOAT)/60) AS Hours,SUM(CAST(ISNULL(TimeSystemData.TotalTime,0) AS FLOAT)/60*ISNULL(LineEmployees.BaseRatePerHour,0)) AS LaborCost
FROM TimeSystemData
LEFT JOIN LineEmployees ON TimeSystemData.EmployeeID=LineEmployees.ID
LEFT JOIN Lines ON LineEmployees.LineID=Lines.ID
WHERE CAST(TimeSystemData.PunchDate AS DATE) BETWEEN CAST(@StartDate AS DATE) AND CAST(@EndDate AS DATE)
GROUP BY ISNULL(Lines.Name,''),CAST(TimeSystemData.PunchDate AS DATE)
ORDER BY ISNULL(Lines.Name,''),CAST(TimeSystemData.PunchDate AS DATE)", Me.Connection)
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.DateTime)).Value = StartDate
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.DateTime)).Value = EndDate
            Me.Adapter.SelectCommand = command
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
