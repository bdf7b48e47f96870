Imports System.Xml

''' <summary>
''' Main order window. It owns the connection to the order server and turns each received line into
''' either the product tree or the running-orders grid. It sends the picked quantities as an order
''' for the table chosen on the slider.
''' </summary>
Public Class Mainform
    ''' <summary>
    ''' Signature used with Me.Invoke, so that a string raised on the connection's thread reaches
    ''' ProcessLine or ShowConnError on the UI thread.
    ''' </summary>
    Delegate Sub ProcessDataEventHandler(ByVal Data As String)
    ''' <summary>
    ''' Being WithEvents, assigning a new instance moves the LineReceived and UserConnError handlers
    ''' to it. If the UserConnection constructor throws in Connect, this field keeps its previous
    ''' value.
    ''' </summary>
    Private WithEvents Connection As UserConnection
    ''' <summary>
    ''' Keeps the last assortment and running-orders XML and builds the outgoing order. It is given
    ''' the same Treemenu that FillMenu fills.
    ''' </summary>
    Private MyXMLCreator As New XMLCreator
    Private MyGlow As New Glow

    Private Sub Mainform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Settings.Company
        ' MaxTable is stored as text, so CInt throws if it is not a number.
        TrackBar1.Maximum = CInt(My.Settings.MaxTable)
        ' Called by hand because ValueChanged does not fire for the starting value, and lblTable
        ' must still show the table number.
        TrackBar1_ValueChanged(TrackBar1, e)
        If IsPartner Then
            Try
                ' The logo is looked up in the startup folder, not the current directory, so it is
                ' found wherever the program is started from.
                picPartner.Load(Application.StartupPath & "\" & My.Settings.PartnerLogo)
            Catch ex As Exception
                MsgBox(My.Resources.ExPartnerLogoLoadError, MsgBoxStyle.Exclamation, Application.ProductName)
            End Try
        End If
        MyXMLCreator.Treemenu = Treemenu
        Connect()
    End Sub

    Private Sub Connect()
        ' Closes the previous connection, so that after Options the saved address and port are used.
        If Connection IsNot Nothing Then Connection.Close()
        ' UserConnection is built only after these two shared values are set, and the tests
        ' likewise set General before creating one.
        General.MYIPADDRESS = My.Settings.IpAddress
        General.PORT_NUM = CInt(My.Settings.PortNumber)
        Try
            ' If this throws, its message is shown and Connection still refers to the instance
            ' closed above.
            Connection = New UserConnection
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try
    End Sub

    Private Sub Mainform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The reader thread is a foreground thread and would keep the program alive.
        If Connection IsNot Nothing Then Connection.Close()
    End Sub

    ''' <summary>
    ''' Invoke waits until ProcessLine has finished on the UI thread, so lines are handled one at a
    ''' time in arrival order.
    ''' </summary>
    Private Sub Connection_LineReceived(ByVal sender As UserConnection, ByVal Data As String) Handles Connection.LineReceived
        ' Raised on the reader thread.
        Me.Invoke(New ProcessDataEventHandler(AddressOf ProcessLine), Data)
    End Sub

    Private Sub Connection_UserConnError(ByVal sender As UserConnection, ByVal Data As String) Handles Connection.UserConnError
        Me.Invoke(New ProcessDataEventHandler(AddressOf ShowConnError), Data)
    End Sub

    Private Sub ShowConnError(ByVal Data As String)
        MsgBox(Data, MsgBoxStyle.Exclamation, Application.ProductName)
    End Sub

    Private Sub ProcessLine(ByVal Data As String)
        ' A count of 2 keeps any later "|" inside the XML: "ORDERS|<a>x|y</a>" gives "ORDERS" and
        ' "<a>x|y</a>". Lines with any other keyword are ignored.
        Dim Words() As String = Data.Split(New Char() {"|"c}, 2)
        Select Case Words(0)
            Case "ASSORTIMENT"
                MyXMLCreator.XMLAssortiment = Words(1)
                FillMenu()
            Case "ORDERS"
                MyXMLCreator.XMLLopendeOrders = Words(1)
                ' Each ORDERS message carries every line kept so far, so the table is replaced
                ' instead of appended to.
                Orders.Clear()
                Orders.ReadXml(New System.IO.StringReader(Words(1)))
                ' Mono's DataGrid misses the first line added to an empty table, and a click on it
                ' then fails; Refresh makes the grid build its rows afresh.
                CType(BindingContext(Orders, "Orderregel"), CurrencyManager).Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' Category, then product (article number in Tag), then one quantity node starting at 0.
    ''' </summary>
    Private Sub FillMenu()
        ' The tree is rebuilt from the stored XML, which drops all typed quantities and notes. For
        ' example, <Type naam="Drinks"><Product artikelnummer="101">Coffee</Product></Type> yields
        ' Drinks, then Coffee with Tag "101", then "0".
        Dim Assortiment As New XmlDocument
        Assortiment.LoadXml(MyXMLCreator.XMLAssortiment)
        Treemenu.Nodes.Clear()
        For Each TypeElement As XmlElement In Assortiment.DocumentElement.SelectNodes("Type")
            Dim CategoryNode As New InheritTreeNode
            CategoryNode.Text = TypeElement.GetAttribute("naam")
            Treemenu.Nodes.Add(CategoryNode)
            For Each ProductElement As XmlElement In TypeElement.SelectNodes("Product")
                Dim ProductNode As New InheritTreeNode
                ProductNode.Text = ProductElement.InnerText
                ProductNode.Tag = ProductElement.GetAttribute("artikelnummer")
                ProductNode.ItemNode = True
                CategoryNode.Nodes.Add(ProductNode)
                Dim QuantityNode As New InheritTreeNode
                QuantityNode.Text = "0"
                QuantityNode.QtyNode = True
                ProductNode.Nodes.Add(QuantityNode)
            Next
        Next
        ' Expanded so that every quantity node is visible and can be edited at once.
        Treemenu.ExpandAll()
    End Sub

    Private Sub Treemenu_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles Treemenu.BeforeLabelEdit
        ' Only a quantity's label may be typed into. The cast relies on FillMenu creating every
        ' node as an InheritTreeNode.
        e.CancelEdit = Not CType(e.Node, InheritTreeNode).QtyNode
    End Sub

    Private Sub Treemenu_ContextChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Treemenu.ContextChanged
        ' Only product nodes get a note. The current note is offered as the default, and Cancel in
        ' InputBox returns an empty string, which clears it.
        Dim ProductNode As InheritTreeNode = TryCast(e.Node, InheritTreeNode)
        If ProductNode IsNot Nothing AndAlso ProductNode.ItemNode Then
            ProductNode.notitie = InputBox(My.Resources.InfMemo, Application.ProductName, ProductNode.notitie)
        End If
    End Sub

    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.Click
        MyXMLCreator.TableNumber = TrackBar1.Value
        MyXMLCreator.Employee = My.Settings.Employee
        ' Ready4Send is read after CreateXMLOrder. When it is False, nothing goes to the server
        ' and the tree keeps its quantities.
        Dim Order As String = MyXMLCreator.CreateXMLOrder()
        If MyXMLCreator.Ready4Send Then
            Connection.SendData(Order)
            MyXMLCreator.Ready4Send = False
            ' Rebuilding the tree after a send resets every quantity to "0" for the next order.
            FillMenu()
        Else
            MsgBox(My.Resources.ErrNoItemsSelected, MsgBoxStyle.Exclamation, Application.ProductName)
        End If
    End Sub

    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        ' Only OK reconnects, using the address and port the dialog saved. Cancel keeps the
        ' current connection.
        If New frmOptionsForm().ShowDialog(Me) = DialogResult.OK Then
            Connect()
        End If
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' For example, a value of 3 shows the InfTable text followed by " 3".
        lblTable.Text = My.Resources.InfTable & " " & TrackBar1.Value
    End Sub

    Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.MouseEnter, btnSend.MouseEnter
        MyGlow.SetActiveColor(sender, True)
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.MouseLeave, btnSend.MouseLeave
        MyGlow.SetActiveColor(sender, False)
    End Sub

End Class
