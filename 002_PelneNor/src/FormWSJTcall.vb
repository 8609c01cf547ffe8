Public Class FormWSJTcall
End Class
