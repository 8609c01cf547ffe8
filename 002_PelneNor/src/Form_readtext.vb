Public Class Form_readtext
End Class
