Public Class FormDXCONTESTitu
End Class
