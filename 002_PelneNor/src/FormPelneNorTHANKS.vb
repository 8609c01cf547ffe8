Public Class FormPelneNorTHANKS
End Class
