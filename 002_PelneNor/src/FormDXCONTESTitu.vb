''' <summary>
''' FormDXCONTESTcqz for the ITU zones.
''' </summary>
Public Class FormDXCONTESTitu
    Protected Overrides ReadOnly Property Column As String
        Get
            Return "ituz"
        End Get
    End Property
End Class
