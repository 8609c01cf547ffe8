Public Class FormDXCONTESTactivity
End Class
