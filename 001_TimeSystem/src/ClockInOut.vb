''' <summary>
''' The Clock In/Out screen opened from the main menu.
''' </summary>
Public Class ClockInOut
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Clock In/Out"
    End Sub

End Class
