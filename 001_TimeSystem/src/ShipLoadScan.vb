''' <summary>
''' The Ship Load Scan screen opened from the main menu.
''' </summary>
Public Class ShipLoadScan
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Ship Load Scan"
    End Sub

End Class
