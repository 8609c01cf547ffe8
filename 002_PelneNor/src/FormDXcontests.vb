Public Class FormDXcontests
End Class
