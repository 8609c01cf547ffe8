' Stands in for MMVARI's ActiveX controls (AxMMVARILib): the modem engine is a host program, so these are
' plain controls that hold what is set; text sent goes back out as received text.
Imports System.ComponentModel
Imports System.Text

Namespace AxMMVARILib
    Public Class _DMMVARIEvents_OnDrawFFTEvent
    End Class
    Public Class _DMMVARIEvents_OnDrawWaveEvent
    End Class
    Public Class _DMMVARIEvents_OnGetTxCharEvent
    End Class
    Public Class _DMMVARIEvents_OnModeEvent
        Public nIndex, mIndex As Integer
    End Class
    Public Class _DMMVARIEvents_OnNETEvent
        Public bNET As Boolean
    End Class
    Public Class _DMMVARIEvents_OnRxCarrierEvent
        Public nIndex, wFreq As Integer
    End Class
    Public Class _DMMVARIEvents_OnRxCharEvent
        Public nIndex As Integer, strChar As String
    End Class
    Public Class _DMMVARIEvents_OnSpeedEvent
        Public nIndex As Integer, dblSpeed As Double
    End Class
    Public Class _DMMVARIEvents_OnTimingEvent
        Public nIndex, dwTiming, wUnit As Integer
    End Class
    Public Class _DMMVARIEvents_OnTxCarrierEvent
        Public wFreq As Integer
    End Class
    Public Class _DMMVARIEvents_OnTxStateEvent
        Public wState As Integer
    End Class
    Public Class _DXMMVViewEvents_OnRMouseDownEvent
        Public wFreq As Integer
    End Class

    ' What the designer uses of the ActiveX host: OcxState and BeginInit/EndInit.
    Public Class MMVControl
        Inherits Control
        Implements ISupportInitialize
        Public Property OcxState As AxHost.State
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class AxMMVARI
        Inherits MMVControl

        Private WithEvents Clock As New Timer With {.Interval = 50}
        Private ReadOnly buf As New StringBuilder
        Private ReadOnly notches As New List(Of Integer)
        Private ReadOnly values As New Dictionary(Of String, Object)
        Private ReadOnly modes As String() = {"GMSK", "FSK", "FSK-W", "BPSK", "bpsk", "RTTY", "U-RTTY", "QPSK", "mfsk8", "mfsk16"}
        Private _tx As Boolean
        Public Property bNET As Boolean
        Public Property bPTTLock As Boolean
        Public Property bReqRX As Boolean
        Public Property strPTTPort As String
        Public Property wTxCarrier As Integer
        Public Event OnDrawFFT(sender As Object, e As _DMMVARIEvents_OnDrawFFTEvent)
        Public Event OnDrawWave(sender As Object, e As _DMMVARIEvents_OnDrawWaveEvent)
        Public Event OnGetTxChar(sender As Object, e As _DMMVARIEvents_OnGetTxCharEvent)
        Public Event OnMode(sender As Object, e As _DMMVARIEvents_OnModeEvent)
        Public Event OnNET(sender As Object, e As _DMMVARIEvents_OnNETEvent)
        Public Event OnRxCarrier(sender As Object, e As _DMMVARIEvents_OnRxCarrierEvent)
        Public Event OnRxChar(sender As Object, e As _DMMVARIEvents_OnRxCharEvent)
        Public Event OnSpeed(sender As Object, e As _DMMVARIEvents_OnSpeedEvent)
        Public Event OnTiming(sender As Object, e As _DMMVARIEvents_OnTimingEvent)
        Public Event OnTxCarrier(sender As Object, e As _DMMVARIEvents_OnTxCarrierEvent)
        Public Event OnTxState(sender As Object, e As _DMMVARIEvents_OnTxStateEvent)

        ' The engine runs while bActive: it asks for text while transmitting and hands back, one
        ' character per tick on channel 0, what was sent; with bReqRX it returns to receive once empty.
        Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
            If _tx Then RaiseEvent OnGetTxChar(Me, New _DMMVARIEvents_OnGetTxCharEvent)
            If buf.Length > 0 Then
                Dim c = buf(0).ToString
                buf.Remove(0, 1)
                RaiseEvent OnRxChar(Me, New _DMMVARIEvents_OnRxCharEvent With {.strChar = c})
            ElseIf _tx AndAlso bReqRX Then
                bTX = False
            End If
        End Sub

        Private Sub TxState(tx As Boolean, state As Integer)
            _tx = tx
            If Not tx Then bReqRX = False
            RaiseEvent OnTxState(Me, New _DMMVARIEvents_OnTxStateEvent With {.wState = state})
        End Sub

        Public Property bActive As Boolean
            Get
                Return Clock.Enabled
            End Get
            Set(v As Boolean)
                Clock.Enabled = v
            End Set
        End Property

        Public Property bTX As Boolean
            Get
                Return _tx
            End Get
            Set(v As Boolean)
                TxState(v, If(v, 1, 0))
            End Set
        End Property

        Public Sub SetTX(mode As Integer)
            TxState(True, If(mode = 4, 4, 1))
        End Sub

        Public Sub SendText(text As String)
            buf.Append(text)
        End Sub

        Public Sub SendCWID(text As String)
            buf.Append(text)
        End Sub

        Public Function GetSendText() As String
            Return buf.ToString
        End Function

        Public Property wBufferCount As Integer
            Get
                Return buf.Length
            End Get
            Set(v As Integer)
                buf.Length = Math.Min(v, buf.Length)
            End Set
        End Property

        Public Sub AddNotchFreq(freq As Integer)
            notches.Add(freq)
        End Sub

        ' -1 deletes every notch.
        Public Sub DeleteNotch(index As Integer)
            If index < 0 Then notches.Clear() Else notches.RemoveAt(index)
        End Sub

        Public ReadOnly Property wNumNotches As Integer
            Get
                Return notches.Count
            End Get
        End Property

        Private Function Value(key As String) As Object
            Dim o As Object = Nothing
            values.TryGetValue(key, o)
            Return o
        End Function

        Public Property bAFC(index As Integer) As Boolean
            Get
                Return Value("afc" & index)
            End Get
            Set(v As Boolean)
                values("afc" & index) = v
            End Set
        End Property

        Public Property dblSpeed(index As Integer) As Double
            Get
                Return Value("speed" & index)
            End Get
            Set(v As Double)
                values("speed" & index) = v
            End Set
        End Property

        Public Property strMode(index As Integer) As String
            Get
                Return Value("mode" & index)
            End Get
            Set(v As String)
                values("mode" & index) = v
            End Set
        End Property

        Public Property wCharset(index As Integer) As Integer
            Get
                Return Value("charset" & index)
            End Get
            Set(v As Integer)
                values("charset" & index) = v
            End Set
        End Property

        Public Property wRxCarrier(index As Integer) As Integer
            Get
                Return Value("rx" & index)
            End Get
            Set(v As Integer)
                values("rx" & index) = v
            End Set
        End Property

        ' No sound card: no signal, so no signal-to-noise.
        Public ReadOnly Property wSN(index As Integer) As Integer
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property wModeMax As Integer
            Get
                Return modes.Length
            End Get
        End Property

        Public ReadOnly Property strModeList(index As Integer) As String
            Get
                Return modes(index)
            End Get
        End Property

        ' Language of the channel's character set (Japanese, Korean, Chinese).
        Public Function GetVariType(index As Integer) As String
            Select Case wCharset(index)
                Case 128 : Return "JA"
                Case 129 : Return "HL"
                Case 134 : Return "BY"
                Case 136 : Return "BV"
            End Select
            Return ""
        End Function

        Public ReadOnly Property wDefaultCharset As Byte
            Get
                Return Font.GdiCharSet
            End Get
        End Property

        Public ReadOnly Property wCollectType As Integer
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property dwHandle As Integer
            Get
                Return GetHashCode()
            End Get
        End Property

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Clock.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class AxXMMVBtn
        Inherits MMVControl
        Private _caption As String = ""
        Private _state As Boolean
        Public Event OnLButtonClick(sender As Object, e As EventArgs)
        Public Event OnRButtonClick(sender As Object, e As EventArgs)

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(v As String)
                _caption = v
                Invalidate()
            End Set
        End Property

        Public Property CtlState As Boolean
            Get
                Return _state
            End Get
            Set(v As Boolean)
                _state = v
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left Then
                CtlState = Not CtlState
                RaiseEvent OnLButtonClick(Me, EventArgs.Empty)
            ElseIf e.Button = MouseButtons.Right Then
                RaiseEvent OnRButtonClick(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, If(_state, Border3DStyle.Sunken, Border3DStyle.Raised))
            TextRenderer.DrawText(e.Graphics, _caption, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    Public Class AxXMMVView
        Inherits MMVControl
        Public Property wCursorFreq As Integer
        Public Property wType As Integer
        Public Property wWidthFreq As Integer = 3000
        Public Event OnRMouseDown(sender As Object, e As _DXMMVViewEvents_OnRMouseDownEvent)

        ' The view finds notches only in the engine's spectrum, which is empty here.
        Public ReadOnly Property wMouseNotch As Integer
            Get
                Return 0
            End Get
        End Property

        Public Sub Draw(handle As Integer)
            Invalidate()
        End Sub
        Public Sub DrawWave(handle As Integer)
            Invalidate()
        End Sub
        Public Sub DrawFreqErr(handle As Integer, index As Integer)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Right Then RaiseEvent OnRMouseDown(Me, New _DXMMVViewEvents_OnRMouseDownEvent With {.wFreq = e.X * wWidthFreq \ Math.Max(Width, 1)})
        End Sub
    End Class

    Public Class AxXMMVLvl
        Inherits MMVControl
        Public Sub Draw(handle As Integer, index As Integer)
            Invalidate()
        End Sub
    End Class
End Namespace
