Public Class FormWSJTadf
End Class
