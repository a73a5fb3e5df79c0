''' <summary>
''' The QB Data Export screen opened from the main menu.
''' </summary>
Public Class QBPayrollDataImport
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "QB Data Export"
    End Sub

End Class
