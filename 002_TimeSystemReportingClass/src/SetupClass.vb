''' <summary>
''' What every report needs from the program: the connection string its table adapters use and
''' the four header lines (company name, address, "City, ST Zip", phone).
''' </summary>
Public Class SetupClass

    Public CS As String
    Public Header1 As String
    Public Header2 As String
    Public Header3 As String
    Public Header4 As String

    Public Sub New(ByVal CS As String, ByVal Header1 As String, ByVal Header2 As String, ByVal Header3 As String, ByVal Header4 As String)
        Me.CS = CS
        Me.Header1 = Header1
        Me.Header2 = Header2
        Me.Header3 = Header3
        Me.Header4 = Header4
    End Sub

End Class
