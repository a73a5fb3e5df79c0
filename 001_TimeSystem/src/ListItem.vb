''' <summary>
''' One entry of a combo box: the ID kept behind the entry and the Name shown for it.
''' </summary>
Public Class ListItem

    Public Property ID As Object
    Public Property Name As Object

    Public Sub New(ByVal ID As Object, ByVal Name As Object)
        Me.ID = ID
        Me.Name = Name
    End Sub

    ''' <summary>
    ''' A combo box shows each item's ToString, so the list shows the names.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Convert.ToString(Name)
    End Function

End Class
