Public Class FormSPC
End Class
