' Stands in for OmniRig, the COM rig-control server: each rig holds the frequency and mode set on it.
Imports System.Runtime.InteropServices

Namespace OmniRig
    Public Enum RigParamX
        PM_CW_U = &H800000
        PM_CW_L = &H1000000
        PM_SSB_U = &H2000000
        PM_SSB_L = &H4000000
        PM_DIG_U = &H8000000
        PM_DIG_L = &H10000000
        PM_AM = &H20000000
        PM_FM = &H40000000
    End Enum

    <ComVisible(True), ProgId("OmniRig.OmniRigX")>
    Public Class OmniRigX
        Public ReadOnly Property InterfaceVersion As Integer = &H101
        Public ReadOnly Property Rig1 As New RigX
        Public ReadOnly Property Rig2 As New RigX
    End Class

    Public Class RigX
        Public ReadOnly Property Freq As Integer
        Public Property Mode As RigParamX = RigParamX.PM_SSB_U

        Public Sub SetSimplexMode(freq As Integer)
            _Freq = freq
        End Sub

        Public Function GetRxFrequency() As Integer
            Return Freq
        End Function

        Public Function GetTxFrequency() As Integer
            Return Freq
        End Function
    End Class
End Namespace
