Imports System.Net.Sockets

''' <summary>
''' Shows the contact WSJT-X is working in FT8, from its messages on WSJTportcall; FormWSJTadf logs it.
''' </summary>
Public Class FormWSJTcall
    Private udp As UdpClient

    Private Sub FormWSJTcall_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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

    Private Sub FormWSJTcall_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If udp IsNot Nothing Then udp.Close()
    End Sub
End Class
