Imports System.Net.Sockets

''' <summary>
''' Shows the contact JTDX is working, from its messages on JTDXport, and logs the QSOs it reports logged.
''' </summary>
Public Class FormJTDXcall
    Private udp As UdpClient

    Private Sub FormJTDXcall_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            udp = Listen("JTDXipaddr", "JTDXport")
            Timer1.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Poll(udp, Label1, True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FormJTDXcall_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If udp IsNot Nothing Then udp.Close()
    End Sub
End Class
