Public Class FormHELP
End Class
