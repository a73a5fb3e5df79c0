''' <summary>
''' The Employee Line Entry/Edit screen opened from the main menu.
''' </summary>
Public Class EmployeeLineEntryEdit
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Employee Line Entry/Edit"
    End Sub

End Class
