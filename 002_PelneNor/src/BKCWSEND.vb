Public Class BKCWSEND
End Class
