''' <summary>
''' The Employee Entry/Edit screen opened from the main menu.
''' </summary>
Public Class EmployeeEntryEdit
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Employee Entry/Edit"
    End Sub

End Class
