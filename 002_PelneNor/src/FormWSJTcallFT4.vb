Imports System.Net.Sockets

''' <summary>
''' Shows the contact WSJT-X is working in FT4, from its messages on WSJTportcall; FormWSJTadfFT4 logs it.
''' </summary>
Public Class FormWSJTcallFT4
    Private udp As UdpClient

    Private Sub FormWSJTcallFT4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            udp = Listen("WSJTipaddrcall", "WSJTportcall")
            Timer1.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Poll(udp, Label1, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FormWSJTcallFT4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If udp IsNot Nothing Then udp.Close()
    End Sub
End Class
