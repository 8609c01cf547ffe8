Public Class FormcheckITUzones
End Class
