''' <summary>
''' The Time Data Import - Kronos screen opened from the main menu.
''' </summary>
Public Class TimeImportFromKronos
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Time Data Import - Kronos"
    End Sub

End Class
