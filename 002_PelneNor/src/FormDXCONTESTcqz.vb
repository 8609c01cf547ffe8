Public Class FormDXCONTESTcqz
End Class
