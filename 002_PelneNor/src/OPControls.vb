Public Class OPControls
End Class
