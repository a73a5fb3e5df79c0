''' <summary>
''' The Sales Commission Navigator screen opened from the main menu.
''' </summary>
Public Class SalesCommNavigator
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Sales Commission Navigator"
    End Sub

End Class
