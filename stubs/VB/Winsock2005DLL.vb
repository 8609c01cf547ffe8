' Stands in for Winsock2005DLL, the Winsock component: a TCP client over System.Net.Sockets.
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace Winsock2005DLL
    Public Enum WinsockStates
        States_Closed
        States_Connected
    End Enum
    Public Enum WinsockIPTypes
        WinsockIPTypes_System
    End Enum
    Public Enum WinsockProtocols
        WinsockProtocols_TCP
    End Enum

    Public Class WinsockDataArrivalEventArgs
        Inherits EventArgs
    End Class

    Public Class Winsock
        Inherits Component

        Private client As TcpClient
        Private ReadOnly received As New StringBuilder
        Public Property BufferSize As Integer = 8192
        Public Property IPType As WinsockIPTypes
        Public Property LegacySupport As Boolean
        Public Property LocalPort As Integer
        Public Property MaxPendingConnections As Integer
        Public Property Protocol As WinsockProtocols
        Public Property RemotePort As Integer
        Public Property RemoteServer As String
        Public Property SynchronizingObject As ISynchronizeInvoke
        Public Event Connected(sender As Object, e As EventArgs)
        Public Event DataArrival(sender As Object, e As WinsockDataArrivalEventArgs)

        Public ReadOnly Property State As WinsockStates
            Get
                Return If(client IsNot Nothing AndAlso client.Connected, WinsockStates.States_Connected, WinsockStates.States_Closed)
            End Get
        End Property

        Public Sub Connect()
            Close()
            Dim c As New TcpClient
            client = c
            Dim t As New Thread(Sub() Receive(c)) With {.IsBackground = True}
            t.Start()
        End Sub

        Private Sub Receive(c As TcpClient)
            Dim buf(BufferSize - 1) As Byte, n As Integer
            Try
                c.Connect(RemoteServer, RemotePort)
                Raise(Sub() RaiseEvent Connected(Me, EventArgs.Empty))
                Do
                    n = c.GetStream.Read(buf, 0, buf.Length)
                    If n = 0 Then Exit Do
                    SyncLock received
                        received.Append(Encoding.Default.GetString(buf, 0, n))
                    End SyncLock
                    Raise(Sub() RaiseEvent DataArrival(Me, New WinsockDataArrivalEventArgs))
                Loop
            Catch ex As Exception
            End Try
            c.Close()
            If client Is c Then client = Nothing
        End Sub

        Private Sub Raise(a As Action)
            If SynchronizingObject IsNot Nothing AndAlso SynchronizingObject.InvokeRequired Then
                SynchronizingObject.BeginInvoke(a, Nothing)
            Else
                a()
            End If
        End Sub

        Public Sub [Get](ByRef data As Object)
            SyncLock received
                data = received.ToString
                received.Clear()
            End SyncLock
        End Sub

        Public Sub Send(data As Object)
            Dim b = Encoding.Default.GetBytes(CStr(data))
            client.GetStream.Write(b, 0, b.Length)
        End Sub

        Public Sub Close()
            If client IsNot Nothing Then client.Close()
            client = Nothing
        End Sub
    End Class
End Namespace
