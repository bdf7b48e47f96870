Imports System.Net
Imports System.Net.Sockets
Imports Desktopclient
Imports Resources = Desktopclient.My.Resources.Resources

''' <summary>
''' Tests of message framing and of how the main window opens, closes and reports its server
''' connection.
''' </summary>
Public Class ConnectionTests

    <Fact>
    Public Sub TerminatorMustEndTheBytes()
        ' Builds the UTF-8 bytes that arrive from the socket.
        Dim Bytes As Func(Of String, Byte()) = Function(s) Text.Encoding.UTF8.GetBytes(s)
        Assert.True(Network.CheckForTerminator(Bytes("ORDERS|x<data_end>")))
        Assert.True(Network.CheckForTerminator(Bytes("<data_end>")))
        ' A trailing space makes the check fail, because only the last bytes are compared.
        Assert.False(Network.CheckForTerminator(Bytes("ORDERS|x<data_end> ")))
        ' Input shorter than the terminator returns False before any byte is compared.
        Assert.False(Network.CheckForTerminator(Bytes("data_end>")))
    End Sub

    <Fact>
    Public Sub UserConnectionFramesWhatItSendsAndReceives()
        Using Server As New Peer
            ' UserConnection takes its address and port from General, so both are set before it is
            ' created.
            General.MYIPADDRESS = "127.0.0.1"
            General.PORT_NUM = Server.Port
            Dim Connection As New UserConnection
            Dim Lines As New List(Of String)
            AddHandler Connection.LineReceived, Sub(sender, Data)
                                                    ' LineReceived is raised off the test thread, so the
                                                    ' list is guarded.
                                                    SyncLock Lines
                                                        Lines.Add(Data)
                                                    End SyncLock
                                                End Sub
            Try
                Connection.SendData("<Table />")
                Assert.Equal("<Table />", Server.Receive())
                ' A message that arrives in two parts is raised once, without the terminator.
                Server.Write("ORDERS|<table>")
                ' The pause makes it likely that the two halves reach the client in separate
                ' reads.
                Threading.Thread.Sleep(300)
                Server.Write("</table><data_end>")
                Assert.True(Pump(Function() Lines.Count > 0))
                Assert.Equal({"ORDERS|<table></table>"}, Lines)
                ' Two messages that arrive in one read are raised one by one.
                Lines.Clear()
                Server.Write("ORDERS|<table /><data_end>ASSORTIMENT|<Assortiment /><data_end>")
                Assert.True(Pump(Function() Lines.Count > 1))
                Assert.Equal({"ORDERS|<table />", "ASSORTIMENT|<Assortiment />"}, Lines)
            Finally
                ' Closed in Finally so that the connection's thread does not outlive a failing
                ' test.
                Connection.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub MainWindowClosesItsConnection()
        Using Server As New Peer
            Dim Main As Mainform = OpenMain(Server.Port)
            Assert.True(Pump(AddressOf Server.Connected))
            Main.Close()
            ' Closing the main window must make the peer see the socket close.
            Assert.True(Pump(AddressOf Server.Closed))
        End Using
    End Sub

    <Fact>
    Public Sub ConnectionFailuresAreShown()
        ' Port 0 lets the system choose a free port. Stopping the listener leaves nothing
        ' listening on that port.
        Dim Nobody As New TcpListener(IPAddress.Loopback, 0)
        Nobody.Start()
        Dim Port As Integer = CType(Nobody.LocalEndpoint, IPEndPoint).Port
        Nobody.Stop()
        Using Server As New Peer
            Dim Main As Mainform = OpenMain(Server.Port)
            Server.Send("ASSORTIMENT|<Assortiment><Type naam=""Drinks""><Product artikelnummer=""101"">Coffee</Product></Type></Assortiment>")
            ' The menu must arrive first, proving the first connection works before the port
            ' changes.
            Assert.True(Pump(Function() Main.Treemenu.Nodes.Count = 1))
            Dim Shown As New List(Of String)
            Dim Watch As Timer = CloseMessageBoxes(Shown)
            ' The server moves to a port where nothing listens; then an order can't be sent.
            WhenOpen(Function(f) TypeOf f Is frmOptionsForm, Sub(f)
                                                                 CType(f, frmOptionsForm).txtPortNum.Text = CStr(Port)
                                                                 CType(f, frmOptionsForm).btnOK.PerformClick()
                                                             End Sub)
            Main.btnOptions.PerformClick()
            ' One quantity is set so that the send is not refused with ErrNoItemsSelected.
            Main.Treemenu.Nodes(0).Nodes(0).Nodes(0).Text = "1"
            Main.btnSend.PerformClick()
            Watch.Stop()
            ' Exactly two boxes are expected: first the text shown when the reconnect fails, then
            ' ErrUnexpDiscon from the send.
            Assert.Equal({"Server's down. Restart server and try again.", Resources.ErrUnexpDiscon}, Shown)
            Main.Close()
        End Using
    End Sub

End Class
