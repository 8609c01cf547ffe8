Imports System.Net.Sockets

''' <summary>
''' Hidden: it is created and never shown, so it listens from its constructor, and it stops and goes once
''' FormWSJTcallFT4 is closed. WSJT-X sends each logged QSO's ADIF record to this port (WSJTportadf), and it is logged.
''' </summary>
Public Class FormWSJTadfFT4
    Private ReadOnly udp As UdpClient

    Public Sub New()
        InitializeComponent()
        Try
            udp = Listen("WSJTipaddradf", "WSJTportadf")
            Timer1.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            If Application.OpenForms.OfType(Of FormWSJTcallFT4)().Any() Then
                Poll(udp, Nothing, True)
            Else
                Timer1.Stop()
                udp.Close()
                Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
