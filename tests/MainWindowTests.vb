Imports System.Reflection
Imports System.Xml
Imports Desktopclient
Imports Resources = Desktopclient.My.Resources.Resources

''' <summary>
''' Tests of the main window against a Peer that plays the order server.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Two categories with two products each. The (category, product) pair (0,1) is Tea and (1,1)
    ''' is Sandwich.
    ''' </summary>
    Const Assortiment As String = "<Assortiment><Type naam=""Drinks""><Product artikelnummer=""101"">Coffee</Product>" &
        "<Product artikelnummer=""102"">Tea</Product></Type><Type naam=""Food""><Product artikelnummer=""201"">Soup</Product>" &
        "<Product artikelnummer=""202"">Sandwich</Product></Type></Assortiment>"

    Private Function OpenWithMenu(ByVal Server As Peer) As Mainform
        Dim Main As Mainform = OpenMain(Server.Port)
        Server.Send("ASSORTIMENT|" & Assortiment)
        ' Waiting for both categories ensures the tree is built before a test touches its nodes.
        Assert.True(Pump(Function() Main.Treemenu.Nodes.Count = 2))
        Return Main
    End Function

    ''' <summary>
    ''' Category and Index are positions in the tree; the returned node is the product, whose only
    ''' child is its quantity.
    ''' </summary>
    Private Function Product(ByVal Main As Mainform, ByVal Category As Integer, ByVal Index As Integer) As InheritTreeNode
        Return CType(Main.Treemenu.Nodes(Category).Nodes(Index), InheritTreeNode)
    End Function

    <Fact>
    Public Sub MenuComesFromTheServer()
        Using Server As New Peer
            Dim Main As Mainform = OpenWithMenu(Server)
            Assert.Equal({"Drinks", "Food"}, Main.Treemenu.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            Dim Tea As InheritTreeNode = Product(Main, 0, 1)
            Assert.Equal("Tea", Tea.Text)
            Assert.Equal("102", Tea.Tag)
            Assert.True(Tea.ItemNode)
            ' Single also asserts that the product has exactly one child.
            Dim Quantity As InheritTreeNode = CType(Tea.Nodes.Cast(Of TreeNode).Single, InheritTreeNode)
            Assert.Equal("0", Quantity.Text)
            Assert.True(Quantity.QtyNode)
            ' Only quantities can be typed into.
            Tea.BeginEdit()
            ' BeforeLabelEdit cancels editing on a product node, so IsEditing stays False.
            Assert.False(Tea.IsEditing)
            Quantity.BeginEdit()
            Assert.True(Quantity.IsEditing)
            ' True cancels the edit, so the quantity label stays "0".
            Quantity.EndEdit(True)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SendOrderSendsPickedQuantitiesAndNotesForTheTable()
        Using Server As New Peer
            Settings.Employee = "Ann"
            Settings.MaxTable = "20"
            Dim Main As Mainform = OpenWithMenu(Server)
            ' Coffee gets 2, Tea 0, Soup "abc" and Sandwich 1. Only Coffee and Sandwich must reach
            ' the server, so zero and non-numeric quantities are left out.
            Product(Main, 0, 0).Nodes(0).Text = "2"
            Product(Main, 0, 1).Nodes(0).Text = "0"
            Product(Main, 1, 0).Nodes(0).Text = "abc"
            Dim Sandwich As InheritTreeNode = Product(Main, 1, 1)
            Sandwich.Nodes(0).Text = "1"
            ' A right-click on a product asks for its note.
            WhenOpen(Function(f) FindControl(Of Label)(f, Function(l) l.Text = Resources.InfMemo) IsNot Nothing,
                     Sub(f)
                         FindControl(Of TextBox)(f, Function(t) True).Text = "no onions"
                         FindControl(Of Button)(f, Function(b) b.Text = "OK").PerformClick()
                     End Sub)
            Dim Where As Rectangle = Sandwich.Bounds
            ' A right mouse-down 2 pixels inside Sandwich's bounds makes the tree ask for that
            ' product's note.
            Raise(Main.Treemenu, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, Where.X + 2, Where.Y + 2, 0))
            Assert.Equal("no onions", Sandwich.notitie)
            Main.TrackBar1.Value = 3
            Main.btnSend.PerformClick()

            Dim Order As New XmlDocument
            Order.LoadXml(Server.Receive())
            ' Lines are sorted by product name, so the asserts do not depend on the order lines
            ' have in the message.
            Dim Lines = Order.SelectNodes("/Table/Order").Cast(Of XmlElement).OrderBy(Function(o) o("Prodname").InnerText).ToList
            Assert.Equal({"Coffee", "Sandwich"}, Lines.Select(Function(o) o("Prodname").InnerText))
            Assert.Equal({"2", "1"}, Lines.Select(Function(o) o("QTY").InnerText))
            Assert.Equal({"Drinks", "Food"}, Lines.Select(Function(o) o("Type").InnerText))
            ' The article numbers come from the Tag that FillMenu took from artikelnummer.
            Assert.Equal({"101", "202"}, Lines.Select(Function(o) o("artikelnummer").InnerText))
            ' Coffee was given no note, so its notitie element is empty.
            Assert.Equal({"", "no onions"}, Lines.Select(Function(o) o("notitie").InnerText))
            ' The slider was set to 3, so every line carries table 3.
            Assert.All(Lines, Sub(o) Assert.Equal("3", o("Tafel").InnerText))
            Assert.All(Lines, Sub(o) Assert.Equal("Ann", o("Waiter").InnerText))
            ' The menu starts afresh.
            Assert.Equal("0", Product(Main, 0, 0).Nodes(0).Text)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SendWithNothingPickedSendsNothing()
        Using Server As New Peer
            Dim Main As Mainform = OpenWithMenu(Server)
            Product(Main, 0, 0).Nodes(0).Text = "0"
            Dim Shown As New List(Of String)
            Dim Watch As Timer = CloseMessageBoxes(Shown)
            Main.btnSend.PerformClick()
            Watch.Stop()
            Assert.Equal({Resources.ErrNoItemsSelected}, Shown)
            ' Receive(1) must give Nothing, meaning no message reached the peer.
            Assert.Null(Server.Receive(1))
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RunningOrdersFillTheGridWithEmptyReadyUnchecked()
        Using Server As New Peer
            Dim Main As Mainform = OpenMain(Server.Port)
            ' The first line into the empty grid gets a row that can be drawn and clicked.
            Server.Send("ORDERS|<table><Orderregel><tafelnummer>3</tafelnummer><item>Tea</item><qty>2</qty></Orderregel></table>")
            Assert.True(Pump(Function() Main.Orders.Orderregel.Count = 1))
            ' GetCellBounds on the first row must not throw. This is the case the CurrencyManager
            ' Refresh in ProcessLine handles.
            Assert.Null(Record.Exception(Sub() Main.DataGrid1.GetCellBounds(0, 0)))
            Server.Send("ORDERS|<table><Orderregel><tafelnummer>3</tafelnummer><item>Tea</item><qty>2</qty></Orderregel>" &
                        "<Orderregel><tafelnummer>4</tafelnummer><item>Soup</item><qty>1</qty></Orderregel></table>")
            ' The second message repeats the first line. A count of 2 rather than 3 shows the
            ' table is replaced.
            Assert.True(Pump(Function() Main.Orders.Orderregel.Count = 2))
            Assert.Equal("Tea", Main.Orders.Orderregel(0).item)
            Dim Rows As CurrencyManager = CType(Main.DataGrid1.BindingContext(Main.Orders, "Orderregel"), CurrencyManager)
            ' GetColumnValueAtRow is not public on the column style, so it is reached through
            ' reflection.
            Dim ValueAt As MethodInfo = GetType(NoNullBoolColumn).GetMethod("GetColumnValueAtRow", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' colGereed must be the style the grid actually uses for gereed, or its value would
            ' say nothing about what is drawn.
            Assert.Same(Main.colGereed, Main.DataGrid1.TableStyles("Orderregel").GridColumnStyles("gereed"))
            Assert.Equal(False, ValueAt.Invoke(Main.colGereed, {Rows, 0}))
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ButtonsGlowOnHover()
        Using Server As New Peer
            Dim Main As Mainform = OpenMain(Server.Port)
            Raise(Main.btnSend, "OnMouseEnter", EventArgs.Empty)
            ' Entering a button gives it SystemColors.ActiveCaption; leaving it restores
            ' SystemColors.Control.
            Assert.Equal(SystemColors.ActiveCaption, Main.btnSend.BackColor)
            Raise(Main.btnSend, "OnMouseLeave", EventArgs.Empty)
            Assert.Equal(SystemColors.Control, Main.btnSend.BackColor)
            Main.Close()
        End Using
    End Sub

End Class
