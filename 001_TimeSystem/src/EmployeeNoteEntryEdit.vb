''' <summary>
''' The Employee Note Entry/Edit screen opened from the main menu.
''' </summary>
Public Class EmployeeNoteEntryEdit
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Employee Note Entry/Edit"
    End Sub

End Class
