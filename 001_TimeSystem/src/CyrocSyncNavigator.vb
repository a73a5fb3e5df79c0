''' <summary>
''' The Cyroc Sync screen opened from the main menu.
''' </summary>
Public Class CyrocSyncNavigator
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Cyroc Sync"
    End Sub

End Class
