''' <summary>
''' The Company Setup screen opened from the main menu.
''' </summary>
Public Class CompanySetup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Company Setup"
    End Sub

End Class
