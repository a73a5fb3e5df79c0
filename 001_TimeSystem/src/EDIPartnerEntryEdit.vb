''' <summary>
''' The EDI Partner File Entry/Edit screen opened from the main menu.
''' </summary>
Public Class EDIPartnerEntryEdit
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "EDI Partner File Entry/Edit"
    End Sub

End Class
