Public Class FormDXcontestsQTCsend
    Public Opcllom As String
    Public Opencontest As String
End Class
