''' <summary>
''' The Employee Department Entry/Edit screen opened from the main menu.
''' </summary>
Public Class EmployeeDepartmentEntryEdit
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Employee Department Entry/Edit"
    End Sub

End Class
