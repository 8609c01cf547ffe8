''' <summary>
''' FormDXCONTESTcqz for the bands: the QSOs logged on each.
''' </summary>
Public Class FormDXCONTESTactivity
    Protected Overrides ReadOnly Property Column As String
        Get
            Return "Band"
        End Get
    End Property
End Class
