Public Class FormQSOManger
End Class
