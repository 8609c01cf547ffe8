Public Class FormBKdxclasteractivity
End Class
