''' <summary>
''' FormcheckCQzones for the ITU zone column.
''' </summary>
Public Class FormcheckITUzones
    Protected Overrides ReadOnly Property Column As String
        Get
            Return "ituz"
        End Get
    End Property

    Protected Overrides Function Zone(info As CallPars.PrefixInfo) As String
        Return info.ITU
    End Function
End Class
