' Stand-in for the restaurant's order server, which is not part of this project and can't be had
' here. It listens on 127.0.0.1 only, on the port of its first argument, sends each client that
' connects the assortment read from the XML file of its second argument, and answers each order
' with all order lines kept so far. Every message ends in "<data_end>".
Imports System.Data
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Xml

Module OrderServer

    Const Terminator As String = "<data_end>"
    ' Order line column, then the element of the client's Order that fills it.
    ReadOnly Fields(,) As String = {{"tafelnummer", "Tafel"}, {"klant", "klant"}, {"waiter", "Waiter"}, {"type", "Type"},
                                    {"item", "Prodname"}, {"qty", "QTY"}, {"datum", "datum"}, {"notitie", "notitie"}}
    Dim Assortiment As String
    Dim Lines As New DataSet("table")
    Dim Orderregel As DataTable = Lines.Tables.Add("Orderregel")

    Sub Main(ByVal args() As String)
        Assortiment = File.ReadAllText(args(1))
        For i As Integer = 0 To Fields.GetUpperBound(0)
            Orderregel.Columns.Add(Fields(i, 0))
        Next
        Dim Listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        Listener.Start()
        Console.WriteLine("Order server listening on 127.0.0.1:" & args(0))
        Do
            Dim Worker As New Thread(AddressOf Serve)
            Worker.IsBackground = True
            Worker.Start(Listener.AcceptTcpClient())
        Loop
    End Sub

    Private Sub Serve(ByVal State As Object)
        Dim Client As TcpClient = CType(State, TcpClient)
        Try
            Dim Stream As NetworkStream = Client.GetStream
            Send(Stream, "ASSORTIMENT|" & Assortiment)
            Dim Decoder As Decoder = Encoding.UTF8.GetDecoder
            Dim Buffer(8191) As Byte
            Dim Chars(Encoding.UTF8.GetMaxCharCount(Buffer.Length)) As Char
            Dim Pending As New StringBuilder
            Dim Count As Integer = Stream.Read(Buffer, 0, Buffer.Length)
            While Count > 0
                Pending.Append(Chars, 0, Decoder.GetChars(Buffer, 0, Count, Chars, 0))
                Dim Ends As Integer = Pending.ToString.IndexOf(Terminator)
                While Ends >= 0
                    Send(Stream, TakeOrder(Pending.ToString(0, Ends)))
                    Pending.Remove(0, Ends + Terminator.Length)
                    Ends = Pending.ToString.IndexOf(Terminator)
                End While
                Count = Stream.Read(Buffer, 0, Buffer.Length)
            End While
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Client.Close()
    End Sub

    ''' <summary>
    ''' Keeps each Order of the message as an order line and returns all lines kept so far.
    ''' </summary>
    Private Function TakeOrder(ByVal Message As String) As String
        Dim Order As New XmlDocument
        Order.LoadXml(Message)
        SyncLock Lines
            For Each OrderElement As XmlElement In Order.DocumentElement.SelectNodes("Order")
                Dim Line As DataRow = Orderregel.NewRow
                For i As Integer = 0 To Fields.GetUpperBound(0)
                    Line(Fields(i, 0)) = OrderElement(Fields(i, 1)).InnerText
                Next
                Orderregel.Rows.Add(Line)
            Next
            Dim Writer As New StringWriter
            Lines.WriteXml(Writer)
            Return "ORDERS|" & Writer.ToString
        End SyncLock
    End Function

    Private Sub Send(ByVal Stream As NetworkStream, ByVal Message As String)
        Dim Bytes() As Byte = Encoding.UTF8.GetBytes(Message & Terminator)
        Stream.Write(Bytes, 0, Bytes.Length)
    End Sub

End Module
