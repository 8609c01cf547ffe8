' Plays a steady sine tone through XAudio2 by building one short block of 16-bit PCM data and
' looping it on a source voice. The constructor turns the requested frequency into a buffer that
' holds a whole number of cycles, so the loop joins without a click. It wraps that data in a
' stream and an AudioBuffer, and submits it to a new SourceVoice before playback begins. Start and
' Stop then only switch that voice on and off. Every error is shown in a message box instead of
' being thrown to the caller.
Imports System.IO
Imports SlimDX
Imports SlimDX.XAudio2
Imports SlimDX.Multimedia

Public Class TonePlayer
    Implements IDisposable

    Private Const twoPi As Double = 6.28318530717959
    Private ReadOnly xaudio2 As XAudio2
    Private ReadOnly masteringVoice As MasteringVoice
    Private pcmStream As MemoryStream
    Private audioBuffer As AudioBuffer
    Private sourceVoice As SourceVoice

    ''' <summary>
    ''' One 44.1 kHz, mono, 16-bit PCM format is built once and shared by every instance; it sets
    ''' both the size of the generated data and the format of the source voice.
    ''' </summary>
    Private Shared ReadOnly format As WaveFormat

    ''' <summary>
    ''' This flag changes only after a successful Start or Stop, so a repeated call returns without
    ''' touching the voice.
    ''' </summary>
    Private m_isPlaying As Boolean

    Public ReadOnly Property IsPlaying As Boolean
        Get
            Return m_isPlaying
        End Get
    End Property

    Shared Sub New()
        Try
            format = CreateWaveFormat(44100, 1, 16)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Shared Function CreateWaveFormat(samplesPerSecond As Integer, channels As Short, bitsPerSample As Short) As WaveFormat
        Dim format = New WaveFormat()
        format.FormatTag = WaveFormatTag.Pcm
        format.BitsPerSample = bitsPerSample
        format.Channels = channels
        format.SamplesPerSecond = samplesPerSecond
        ' For one 16-bit channel this gives 2 bytes per frame, which makes AverageBytesPerSecond
        ' 44100 × 2 = 88200.
        format.BlockAlignment = CShort((format.Channels * format.BitsPerSample) \ 8)
        format.AverageBytesPerSecond = format.SamplesPerSecond * format.BlockAlignment
        Return format
    End Function


    ''' <summary>
    ''' The engine and the mastering voice come from the caller, and Dispose never releases them. If
    ''' setup fails, the error is shown and sourceVoice stays Nothing.
    ''' </summary>
    Public Sub New(ByVal xaudio2 As XAudio2, ByVal masteringVoice As MasteringVoice, ByVal frequency As Double)
        Try
            Me.xaudio2 = xaudio2
            Me.masteringVoice = masteringVoice
            InitializeSourceVoice(frequency)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub InitializeSourceVoice(ByVal frequency As Double)
        Try
            Dim pcmData As Byte() = CreateSineData16Bit(format, frequency)
            pcmStream = New MemoryStream(pcmData)
            pcmStream.Seek(0, SeekOrigin.Begin)

            audioBuffer = New AudioBuffer
            audioBuffer.AudioData = pcmStream
            audioBuffer.AudioBytes = pcmData.Length
            audioBuffer.Flags = BufferFlags.EndOfStream
            audioBuffer.LoopBegin = 0
            ' Loop length counts sample frames, not bytes: 4410 bytes / 2 = 2205 frames.
            audioBuffer.LoopLength = pcmData.Count \ format.BlockAlignment
            audioBuffer.LoopCount = 255 ' XAudio2.LoopInfinite

            ' The buffer is submitted here, before any call to Start, so Start only has to begin
            ' the voice.
            sourceVoice = New SourceVoice(xaudio2, format)
            sourceVoice.SubmitSourceBuffer(audioBuffer)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function CreateSineData16Bit(ByVal format As WaveFormat, ByVal frequency As Double) As Byte()
        ' Samples holding a whole number of cycles: 440 Hz gives 22 cycles in 2205 samples. A
        ' frequency that rounds to 0 throws here, so no voice is created and the message box
        ' shows the error.
        Dim roundedFrequency As Long = CLng(Math.Round(frequency))
        ' Example for 1000 Hz: Gcd(44100, 1000) = 100, so cycles = 10 and period = 10 × 44100 \
        ' 1000 = 441 samples, which is 882 bytes.
        Dim cycles As Long = roundedFrequency \ Gcd(format.SamplesPerSecond, roundedFrequency)
        Dim period As Integer = CInt((cycles * format.SamplesPerSecond) \ roundedFrequency)
        Dim data As Byte() = New Byte((format.BlockAlignment * period) - 1) {}

        Dim theta As Double = 0
        ' The phase moves through exactly cycles × 2π over period samples, so the sample after the
        ' last one would land back on phase 0.
        Dim dTheta As Double = cycles * twoPi / period

        For i As Integer = 0 To data.Length - 1 Step format.BlockAlignment
            ' The sine stays within −1 to 1, so each sample falls between −32767 and 32767 and
            ' always fits in a Short.
            Dim sample As Short = CShort(Short.MaxValue * Math.Sin(theta))
            theta += dTheta

            ' same for all channels..
            Dim sampleBytes As Byte() = BitConverter.GetBytes(sample)
            For ch As Integer = 0 To format.Channels - 1
                ' The offset ch × 2 + i places each channel's two bytes side by side inside the
                ' frame that starts at byte i.
                Buffer.BlockCopy(sampleBytes, 0, data, (ch * 2) + i, sampleBytes.Count)
            Next
        Next
        Return data
    End Function

    ''' <summary>
    ''' This is Euclid's algorithm. For example, Gcd(44100, 440) runs through the remainders 100,
    ''' 40, 20 and 0, and returns 20.
    ''' </summary>
    Private Shared Function Gcd(ByVal a As Long, ByVal b As Long) As Long
        While b <> 0
            Dim t As Long = a Mod b
            a = b
            b = t
        End While
        Return a
    End Function

    Public Sub Start()
        Try
            If IsPlaying Then
                Return
            End If
            ' If construction failed, sourceVoice is Nothing and this call throws. The error
            ' appears in a message box and m_isPlaying stays False.
            sourceVoice.Start()
            m_isPlaying = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub [Stop]()
        Try
            If Not IsPlaying Then
                Return
            End If
            sourceVoice.[Stop]()
            m_isPlaying = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean = False ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The voice is released before the buffer and the stream, because its submitted buffer
        ' reads from them. disposedValue is set even on the first call, so later calls do nothing.
        Try
            If Not Me.disposedValue Then
                If disposing Then
                    If sourceVoice IsNot Nothing Then
                        sourceVoice.Dispose()
                    End If
                    If audioBuffer IsNot Nothing Then
                        audioBuffer.Dispose()
                    End If
                    If pcmStream IsNot Nothing Then
                        pcmStream.Dispose()
                    End If
                End If
            End If
            Me.disposedValue = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

End Class
