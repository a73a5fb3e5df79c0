''' <summary>
''' The EDI Navigator screen opened from the main menu.
''' </summary>
Public Class EDINavigator
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "EDI Navigator"
    End Sub

End Class
