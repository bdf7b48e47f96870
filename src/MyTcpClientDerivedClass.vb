' Subclasses TcpClient to expose its protected Active property and Client socket as public
' members. UsingProtectedMethods enables broadcast on the socket when connected and then disposes
' the client, so the object cannot be used afterward.
Imports System
Imports System.Net.Sockets

Public Class MyTcpClientDerivedClass : Inherits TcpClient

    Private s As Socket

    ' Constructor.
    ' -------------------------
    Sub New()
        MyBase.New()
    End Sub

    Public Sub UsingProtectedMethods()
        ' Accessing the protected base property "Active"...
        If MyBase.Active Then
            ' Goes through the shadowing Client property below, which returns the base socket.
            Dim sock As Socket = Me.Client()
            sock.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.Broadcast, 1)
        End If
        ' Using the protected base method Dispose.
        Dispose(True)
        ' Dispose(True) has already released the socket, so the finalizer is skipped.
        GC.SuppressFinalize(Me)
    End Sub

    Public Shadows Property Client() As Socket
        Get
            Return MyBase.Client()
        End Get
        Set(ByVal value As Socket)
            MyBase.Client = value
        End Set
    End Property

    ' Accessing the protected properties...
    ' -------------------------------------
    Public ReadOnly Property IsActive() As Boolean
        Get
            ' Using the protected base property get_Active().
            Return MyBase.Active
        End Get
    End Property

    Private Function IsConnected() As Boolean
        If Not (MyBase.Client.Connected) Then
            Return False
        Else
            ' Polls with a 1 microsecond timeout; SelectRead also reports true when the peer has
            ' closed the connection.
            Dim blockingState As Boolean = MyBase.Client.Poll(1, SelectMode.SelectRead)

            ' Readable with no bytes waiting is read as a closed connection; readable with data,
            ' or not readable, counts as connected.
            If (blockingState And MyBase.Client.Available = 0) Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

End Class
