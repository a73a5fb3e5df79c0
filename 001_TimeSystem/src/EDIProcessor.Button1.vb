' Part of a Windows Forms form whose Button1 click handler takes no action.
Partial Public Class EDIProcessor
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
End Class
