Public Class FormDXclust
End Class
