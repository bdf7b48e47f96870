' Maintains one TCP connection to the configured server address and port. The constructor connects
' and starts a background reader, SendData and SendConChecker start asynchronous writes, and Close
' stops the reader and releases the socket. Incoming bytes build up in streamRead while
' MyByteCounter counts them. Once the buffered bytes contain Network.Terminator,
' ProcessSocketCommand decodes them, raises LineReceived for each message, and empties the buffer
' for the next round. Both send methods append the same terminator to outgoing text.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Opens the TCP connection in the constructor and reads on a background thread. Bytes are
''' collected until the terminator arrives, then LineReceived is raised with the text of each
''' message before it.
''' </summary>
Public Class UserConnection

    ''' <summary>
    ''' Read asks for at most this many bytes per call, while an array declared with this bound
    ''' holds one element more, since Visual Basic bounds are upper indices.
    ''' </summary>
    Const READ_BUFFER_SIZE As Integer = 50000
    Dim Reading As Boolean
    Dim ReadThread As Thread
    Dim MainClient As TcpClient 'Connection to server
    Dim readBuffer(READ_BUFFER_SIZE) As Byte
    Dim strName As String
    Dim _Connected As Boolean
    Dim streamRead As MemoryStream = New MemoryStream
    Dim streamWrite As MemoryStream = New MemoryStream
    ''' <summary>
    ''' Must stay in step with streamRead's length, because ProcessSocketCommand decodes exactly
    ''' this many bytes.
    ''' </summary>
    Dim MyByteCounter As Integer  'contains how many NetworkStream bytes are processed.
    Dim _notifyData As MemoryStream 'package
    Dim _processCommand As EventHandler  'Delegate procces netstream.

    Public Property Name() As String
        Get
            Return strName
        End Get
        Set(ByVal value As String)
            strName = value
        End Set
    End Property

    Public Property Connected() As Boolean
        Get
            Return _Connected
        End Get
        Set(ByVal value As Boolean)
            _Connected = value
        End Set
    End Property

    Event LineReceived(ByVal sender As UserConnection, ByVal Data As String)
    Event UserConnError(ByVal sender As UserConnection, ByVal Data As String)

    Public Sub New()
        MainClient = New TcpClient 'Initialize Client

        Try
            ' The setting must be a literal IP address, since IPAddress.Parse does no name lookup.
            Dim IP = IPAddress.Parse(General.MYIPADDRESS)
            MainClient.Connect(IP, General.PORT_NUM)
            ' The reader starts only after Connect succeeds, so a failed connection leaves no
            ' thread running and Connected False.
            ReadThread = New Thread(New ThreadStart(AddressOf ReadThreadProc))
            Reading = True
            ReadThread.Start()
            Connected = True
        Catch ex As SocketException
            ' Each recognised socket error code gets its own message box, and any other code shows
            ' its number.
            Select Case ex.ErrorCode
                Case 10040
                    MsgBox("Server not set!", MsgBoxStyle.Exclamation)
                Case 10060
                    MsgBox("Server with name: " & My.Settings.Hostname & " on port: " & My.Settings.PortNumber & " unreachable!", MsgBoxStyle.Exclamation)
                Case 10061
                    MsgBox("Server's down. Restart server and try again.", MsgBoxStyle.Exclamation)
                Case 11001
                    MsgBox("No server known as: ", MsgBoxStyle.Exclamation)
                Case 10065
                    MsgBox("No wireless connection?", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("Unknown error: " & ex.ErrorCode)
            End Select
            Connected = False
        End Try
        
    End Sub

    Private Sub ReadThreadProc()

        Try
            ' Read is called only when DataAvailable is True, so the loop polls instead of
            ' blocking, and the 1 ms sleep below keeps an idle connection from spinning.
            Dim MyNetWorkStream As NetworkStream = MainClient.GetStream
            While Reading
                If MyNetWorkStream.DataAvailable Then
                    Try
                        Dim Bytes(READ_BUFFER_SIZE) As Byte 'makes ready buffer for receiving.
                        Dim ByteCounter As Integer = MyNetWorkStream.Read(Bytes, 0, READ_BUFFER_SIZE)

                        If (ByteCounter > 0) Then

                            'INSERT WRITE DATE IN MemoryStream
                            MyByteCounter += ByteCounter
                            streamRead.Write(Bytes, 0, ByteCounter)

                            ' The whole buffer is rechecked after each chunk, so a message split
                            ' over several reads is processed only once its terminator has
                            ' arrived.
                            If Network.CheckForTerminator(streamRead.ToArray) Then ' Wait until the terminator has arrived

                                ' Decoding and the LineReceived handlers run on this read thread,
                                ' not the UI thread, and nothing more is read during this
                                ' two-second pause.
                                Thread.Sleep(2000) 'slow down 

                                'NOW READ DATA. Because all data is available in MemoryStream
                                ProcessSocketCommand() 'BytArray, ByteCount From MemoryStream

                            End If
                        Else
                            Reading = False ' 0 bytes are available, Error, End Of Line
                        End If
                    Catch ex As Exception
                        ' A failed read is reported but Reading stays True, so polling carries on.
                        RaiseEvent UserConnError(Me, My.Resources.ErrUnexpDiscon)
                    End Try

                End If
                Thread.Sleep(1)
            End While
            MyNetWorkStream = Nothing
        Catch ex As SocketException
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The terminator is appended, the text is UTF-8 encoded, and BeginWrite returns at once,
    ''' leaving MyStreamWriterCallBack to finish the write. After Close, MainClient is Nothing, so
    ''' the call fails into UserConnError.
    ''' </summary>
    Public Sub SendData(ByVal Data As String)
        Try

            Dim Bytes() As Byte
            Dim NetStream As NetworkStream = MainClient.GetStream
            ' TcpClient hands out the same stream object each time, so locking on it serialises
            ' writes between both send methods and the write callback.
            SyncLock NetStream

                If MainClient.GetStream.CanWrite Then

                    'ALL IN
                    Bytes = System.Text.Encoding.UTF8.GetBytes(Data & Network.Terminator)
                    MainClient.GetStream.BeginWrite(Bytes, 0, Bytes.Length, AddressOf MyStreamWriterCallBack, Nothing)

                End If
            End SyncLock
        Catch ex As Exception
            RaiseEvent UserConnError(Me, My.Resources.ErrUnexpDiscon)
        End Try


    End Sub

    ''' <summary>
    ''' Follows the same send path as SendData but reports through its result. True means the write
    ''' was started, or that CanWrite was False, and a failure of the write itself only appears
    ''' later in MyStreamWriterCallBack.
    ''' </summary>
    Public Function SendConChecker(ByVal Data As String) As Boolean
        Try

            Dim NetStream As NetworkStream = MainClient.GetStream
            SyncLock NetStream ' Only 1 thread modify the NetworkStream at a same time

                If MainClient.GetStream.CanWrite Then

                    'ALL IN
                    Dim Bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(Data & Network.Terminator)
                    MainClient.GetStream.BeginWrite(Bytes, 0, Bytes.Length, AddressOf MyStreamWriterCallBack, Nothing)

                End If
            End SyncLock
            Return True
        Catch ex As Exception
            Return False

        End Try


    End Function

    ''' <summary>
    ''' Runs on a background thread when the asynchronous write completes. EndWrite is where a
    ''' failed send throws.
    ''' </summary>
    Private Sub MyStreamWriterCallBack(ByVal ar As IAsyncResult)
        Try

            SyncLock MainClient.GetStream
                MainClient.GetStream.EndWrite(ar)
            End SyncLock

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Expects the terminator to be the last bytes buffered and cuts it off before decoding. With a
    ''' terminator length of 10 and 25 buffered bytes, 15 bytes are decoded. A read that held more
    ''' than one message leaves terminators inside the text, and each message is raised apart.
    ''' </summary>
    Public Sub ProcessSocketCommand()

        Dim StrReceivedData As String = Nothing

        Try
            ' Cuts the trailing terminator off both the stream length and the counter, so the two
            ' stay equal.
            streamRead.SetLength(streamRead.Length - Network.Terminator.Length)
            MyByteCounter -= Network.Terminator.Length
            streamRead.Position = 0
            Dim BytArray() As Byte = streamRead.ToArray
            ' Only MyByteCounter bytes are decoded, and resetting the stream and counter
            ' afterwards starts the next message from empty.
            StrReceivedData = System.Text.Encoding.UTF8.GetString(BytArray, 0, MyByteCounter)
            streamRead.SetLength(0)
            MyByteCounter = 0
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        Try
            ' With StringSplitOptions.None, text with no inner terminator yields one line and
            ' empty pieces are raised as empty lines. If decoding failed above, StrReceivedData is
            ' Nothing and this throws into the catch.
            For Each Line As String In StrReceivedData.Split(New String() {Network.Terminator}, StringSplitOptions.None)
                RaiseEvent LineReceived(Me, Line)
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Public Sub Close()
        If MainClient Is Nothing Then
            'Nothing To do
        Else
            ' Waiting 100 ms lets the read loop, which sleeps 1 ms per pass, see the cleared flag
            ' before the socket is closed.
            Reading = False
            Thread.Sleep(100)
            MainClient.Close()
            MainClient = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Prints the host name and aliases and returns the first address, or Nothing when the lookup
    ''' fails or finds no addresses.
    ''' </summary>
    Private Function ResolveIpAddress(ByVal MyHostName As String) As IPAddress

        Try
            Dim hostEntry As IPHostEntry = Dns.GetHostByName(MyHostName)
            Dim ip As IPAddress
            Console.WriteLine("The primary host name is: " + hostEntry.HostName.ToString())
            If hostEntry.Aliases.Length > 0 Then
                Dim HostAlias As String
                Console.WriteLine("Aliases found are:")

                For Each HostAlias In hostEntry.Aliases
                    Console.WriteLine(HostAlias)
                Next
            End If
            Console.WriteLine("IP addresses found are:")
            For Each ip In hostEntry.AddressList
                Return ip
            Next

        Catch ex As Exception
            Console.WriteLine("GetHostByName failed with error: " + ex.Message)
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns True whenever the name or address resolves. A lookup SocketException is raised as
    ''' UserConnError with the name appended and returns False.
    ''' </summary>
    Public Function CheckByNameOrIP(ByVal NameOrIP As String) As Boolean
        Try
            'Get the IP adress
            Dim RelayIP As IPAddress = Dns.Resolve(NameOrIP).AddressList(0)
        Catch ex As SocketException
            Dim ErrMsg As String = ex.Message
            RaiseEvent UserConnError(Me, ErrMsg & " " & NameOrIP)
            Return False
        End Try

        Return True
    End Function

End Class
