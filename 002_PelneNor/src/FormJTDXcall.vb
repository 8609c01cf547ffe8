Public Class FormJTDXcall
End Class
