Public Class FormWSJTcallFT4
End Class
