Public Class FormWSJTadfFT4
End Class
