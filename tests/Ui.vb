Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports Desktopclient

' The forms share the settings, the module General and the X display: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms in the tests: the message loop, the dialogs, and a loopback peer
''' in place of the order server.
''' </summary>
Module Ui

    Public ReadOnly Property Settings As Desktopclient.My.MySettings
        Get
            Return Desktopclient.My.MySettings.Default
        End Get
    End Property

    Public Function Pump(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Integer = 10) As Boolean
        Dim Deadline As Date = Now.AddSeconds(Seconds)
        While Not Done() AndAlso Now < Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return Done()
    End Function

    ''' <summary>
    ''' Answers the first open form that Match accepts, from a timer, so that it also runs while
    ''' ShowDialog or MsgBox holds the test.
    ''' </summary>
    Public Function WhenOpen(ByVal Match As Func(Of Form, Boolean), ByVal Answer As Action(Of Form)) As Timer
        Dim Watch As New Timer With {.Interval = 50}
        AddHandler Watch.Tick, Sub()
                                   Dim Found As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Match)
                                   If Found IsNot Nothing Then
                                       Watch.Stop()
                                       Answer(Found)
                                   End If
                               End Sub
        Watch.Start()
        Return Watch
    End Function

    ''' <summary>
    ''' Closes every message box that opens, keeping its text.
    ''' </summary>
    Public Function CloseMessageBoxes(ByVal Texts As List(Of String)) As Timer
        Dim Watch As New Timer With {.Interval = 50}
        AddHandler Watch.Tick, Sub()
                                   For Each Box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToList
                                       Texts.Add(CStr(Box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                       Box.Close()
                                   Next
                               End Sub
        Watch.Start()
        Return Watch
    End Function

    Public Function FindControl(Of T As Control)(ByVal Parent As Control, ByVal Match As Func(Of T, Boolean)) As T
        For Each Child As Control In Parent.Controls
            Dim Found As T = TryCast(Child, T)
            If Found IsNot Nothing AndAlso Match(Found) Then Return Found
            Found = FindControl(Child, Match)
            If Found IsNot Nothing Then Return Found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Raises a protected On... method of a control, as Windows does on input.
    ''' </summary>
    Public Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType.GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Args.GetType}, Nothing).Invoke(Target, {Args})
    End Sub

    ''' <summary>
    ''' Shows the main window as the program does, pointed at the given port on this machine.
    ''' </summary>
    Public Function OpenMain(ByVal Port As Integer) As Mainform
        Settings.IpAddress = "127.0.0.1"
        Settings.PortNumber = CStr(Port)
        General.IsPartner = False
        Dim Main As New Mainform
        Main.Show()
        Application.DoEvents()
        Return Main
    End Function

    ''' <summary>
    ''' A loopback peer in place of the order server: one connection, messages ending in the
    ''' terminator either way.
    ''' </summary>
    Public Class Peer
        Implements IDisposable

        Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
        Private Client As TcpClient
        Private ReadOnly Received As New StringBuilder

        Public Sub New()
            Listener.Start()
        End Sub

        Public ReadOnly Property Port As Integer
            Get
                Return CType(Listener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        Public Function Connected() As Boolean
            If Client Is Nothing AndAlso Listener.Pending Then Client = Listener.AcceptTcpClient
            Return Client IsNot Nothing
        End Function

        Public Sub Send(ByVal Message As String)
            Write(Message & "<data_end>")
        End Sub

        Public Sub Write(ByVal Text As String)
            Assert.True(Pump(AddressOf Connected))
            Dim Bytes() As Byte = Encoding.UTF8.GetBytes(Text)
            Client.GetStream.Write(Bytes, 0, Bytes.Length)
        End Sub

        ''' <summary>
        ''' The next message, or Nothing when none comes in time.
        ''' </summary>
        Public Function Receive(Optional ByVal Seconds As Integer = 5) As String
            Assert.True(Pump(AddressOf Connected))
            Dim Buffer(65535) As Byte
            Pump(Function()
                     While Client.GetStream.DataAvailable
                         Received.Append(Encoding.UTF8.GetString(Buffer, 0, Client.GetStream.Read(Buffer, 0, Buffer.Length)))
                     End While
                     Return Received.ToString.Contains("<data_end>")
                 End Function, Seconds)
            Dim Ends As Integer = Received.ToString.IndexOf("<data_end>")
            If Ends < 0 Then Return Nothing
            Dim Message As String = Received.ToString(0, Ends)
            Received.Remove(0, Ends + "<data_end>".Length)
            Return Message
        End Function

        ''' <summary>
        ''' True once the other side has closed the connection.
        ''' </summary>
        Public Function Closed() As Boolean
            Dim Socket As Socket = Client.Client
            Return Socket.Poll(0, SelectMode.SelectRead) AndAlso Socket.Available = 0
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If Client IsNot Nothing Then Client.Close()
            Listener.Stop()
        End Sub

    End Class

End Module
