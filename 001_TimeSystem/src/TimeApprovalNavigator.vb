''' <summary>
''' The Time Approval Navigator screen opened from the main menu.
''' </summary>
Public Class TimeApprovalNavigator
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Time Approval Navigator"
    End Sub

End Class
