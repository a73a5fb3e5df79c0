''' <summary>
''' The QB Sync screen opened from the main menu.
''' </summary>
Public Class QBSyncNavigator
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "QB Sync"
    End Sub

End Class
