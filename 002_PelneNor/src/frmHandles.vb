Public Class frmHandles
End Class
