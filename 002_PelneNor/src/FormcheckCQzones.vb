Public Class FormcheckCQzones
End Class
