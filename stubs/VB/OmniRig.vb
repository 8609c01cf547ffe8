' Stands in for OmniRig, the COM rig-control server: one server for all its clients, whose two rigs hold
' the frequency and mode set on them and report each change.
Imports System.Runtime.InteropServices

Namespace OmniRig
    Public Enum RigParamX
        PM_FREQ = &H2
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
        Private Shared ReadOnly rigs As RigX() = {New RigX(1), New RigX(2)}
        Public Event ParamsChange(RigNumber As Integer, Params As Integer)
        Public Event StatusChange(RigNumber As Integer)

        Public Sub New()
            For Each r In rigs
                AddHandler r.Changed, Sub(n, p) RaiseEvent ParamsChange(n, p)
            Next
        End Sub

        Public ReadOnly Property InterfaceVersion As Integer = &H101
        Public ReadOnly Property Rig1 As RigX = rigs(0)
        Public ReadOnly Property Rig2 As RigX = rigs(1)
    End Class

    Public Class RigX
        Private ReadOnly number As Integer
        Private _mode As RigParamX = RigParamX.PM_SSB_U
        Friend Event Changed(RigNumber As Integer, Params As Integer)

        Friend Sub New(n As Integer)
            number = n
        End Sub

        Public ReadOnly Property Freq As Integer

        Public Property Mode As RigParamX
            Get
                Return _mode
            End Get
            Set(value As RigParamX)
                _mode = value
                RaiseEvent Changed(number, value)
            End Set
        End Property

        Public Sub SetSimplexMode(freq As Integer)
            _Freq = freq
            RaiseEvent Changed(number, RigParamX.PM_FREQ)
        End Sub

        Public Function GetRxFrequency() As Integer
            Return Freq
        End Function

        Public Function GetTxFrequency() As Integer
            Return Freq
        End Function
    End Class
End Namespace
