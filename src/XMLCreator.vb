' Turns the quantities entered in a menu tree into an XML order string. CreateXMLOrder starts a
' fresh document with a Table root, and FetchOrderNodes hands each top-level tree node to
' IterateNodes4XML. That method recurses through the tree and adds one Order element for every
' quantity node whose number is above zero. Treemenu, TableNumber and Employee are read during the
' walk, so they must be set before CreateXMLOrder is called.
Imports System.Xml.XPath
Imports System.Xml
Imports System.Windows.Forms

Public Class XMLCreator
    Shared pXTWWriter As XmlTextWriter
    Public Treemenu As MyMenuTreeView
    Dim _TableNumber As Integer
    Dim _DebugMode As Boolean
    Dim _Ready4Send As Boolean
    Dim _Employee As String
    Dim _XMLAssortiment As String
    Dim _XMLIWant2Pick As String
    Dim _XMLLopendeOrders As String
    ''' <summary>
    ''' Replaced on each CreateXMLOrder call and shared with IterateNodes4XML, which adds Orders
    ''' under its root element.
    ''' </summary>
    Dim xmlDoc As XmlDocument

    Public Property TableNumber As Integer
        Get
            Return _TableNumber
        End Get
        Set(ByVal value As Integer)
            _TableNumber = value
        End Set
    End Property

    Public Property DebugMode As Boolean
        Get
            Return _DebugMode
        End Get
        Set(ByVal value As Boolean)
            _DebugMode = value
        End Set
    End Property

    ''' <summary>
    ''' Set True by IterateNodes4XML when an order is written, and nothing in this class sets it
    ''' back to False.
    ''' </summary>
    Public Property Ready4Send As Boolean
        Get
            Return _Ready4Send
        End Get
        Set(ByVal value As Boolean)
            _Ready4Send = value
        End Set
    End Property

    Public Property Employee As String
        Get
            Return _Employee
        End Get
        Set(ByVal value As String)
            _Employee = value
        End Set
    End Property

    Public Property XMLAssortiment As String
        Get
            Return _XMLAssortiment
        End Get
        Set(ByVal value As String)
            _XMLAssortiment = value
        End Set
    End Property

    Public Property XMLLopendeOrders As String
        Get
            Return _XMLLopendeOrders
        End Get
        Set(ByVal value As String)
            _XMLLopendeOrders = value
        End Set
    End Property

    Public Property XMLIWant2Pick As String
        Get
            Return _XMLIWant2Pick
        End Get
        Set(ByVal value As String)
            _XMLIWant2Pick = value
        End Set
    End Property

    Public Function CreateXMLOrder() As String

        ' Each call builds a new document, so orders from an earlier call never carry over.
        xmlDoc = New XmlDocument
        Dim xmlDecl As XmlDeclaration
        xmlDecl = xmlDoc.CreateXmlDeclaration("1.0", "utf-8", Nothing)

        Try

            Dim RootElement As XmlElement = xmlDoc.CreateElement("Table") 'For easy reading
            ' DocumentElement is still Nothing here, so InsertBefore puts the declaration at the
            ' end of the empty document, ahead of the root appended next.
            xmlDoc.InsertBefore(xmlDecl, xmlDoc.DocumentElement) 'add xml descript for ie to recognize
            xmlDoc.AppendChild(RootElement)

            FetchOrderNodes(Treemenu) 'Fetch all relevant nodes

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' InnerXml gives the declaration and all Orders as one unindented string. If Treemenu was
        ' Nothing, the swallowed error leaves only an empty Table element.
        Return xmlDoc.InnerXml

    End Function

    ''' <summary>
    ''' Exceptions from walking the top-level nodes are swallowed, so the result holds whatever
    ''' orders were added before the failure.
    ''' </summary>
    Private Sub FetchOrderNodes(ByRef NodeTree As TreeView)

        Try

            For Each Node As TreeNode In NodeTree.Nodes
                IterateNodes4XML(Node)
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Function IterateNodes4XML(ByVal Node As TreeNode) As Boolean

        'Check if node is a Qty node and not 0
        Try

            ' A node that is not an InheritTreeNode makes DirectCast throw and is skipped by the
            ' empty catch. Its children are still visited, because the recursion sits outside the
            ' Try.
            Dim MyInheritNode As InheritTreeNode = DirectCast(Node, InheritTreeNode)
            If MyInheritNode.QtyNode Then

                ' A quantity text of 3 adds an Order with QTY 3, while 0 adds nothing, and
                ' non-numeric text throws in CInt and is skipped.
                If CInt(MyInheritNode.Text) > 0 Then
                    Ready4Send = True
                    ' The quantity node sits under its product node, which supplies the name, the
                    ' Tag as article number and the note. The product's parent supplies the
                    ' category text.
                    Dim parentnode As InheritTreeNode = DirectCast(Node.Parent, InheritTreeNode) ' we start with the Order.

                    Dim RootOrderNode As XmlElement = xmlDoc.CreateElement("Order")
                    ' Prepending puts the most recently found order first, reversing tree order.
                    ' The Order is attached before its fields are built, so an exception later in
                    ' this block leaves an empty Order with Ready4Send already True.
                    xmlDoc.DocumentElement.PrependChild(RootOrderNode)

                    Dim Table As XmlElement = xmlDoc.CreateElement("Tafel")
                    Dim Customer As XmlElement = xmlDoc.CreateElement("klant")
                    Dim Waiter As XmlElement = xmlDoc.CreateElement("Waiter")
                    Dim Categorie As XmlElement = xmlDoc.CreateElement("Type")
                    Dim ProductName As XmlElement = xmlDoc.CreateElement("Prodname")
                    Dim Quantity As XmlElement = xmlDoc.CreateElement("QTY")
                    Dim ArtNumber As XmlElement = xmlDoc.CreateElement("artikelnummer")
                    Dim UnitPrice As XmlElement = xmlDoc.CreateElement("unitprice")
                    Dim Datum As XmlElement = xmlDoc.CreateElement("datum")
                    Dim VATPct As XmlElement = xmlDoc.CreateElement("vatpct")
                    Dim notitieOrder As XmlElement = xmlDoc.CreateElement("notitie")

                    Dim TableText As XmlText = xmlDoc.CreateTextNode(CStr(TableNumber))
                    ' The Customer, unitprice and vatpct elements get empty text.
                    Dim CustomerText As XmlText = xmlDoc.CreateTextNode("")
                    Dim WaiterText As XmlText = xmlDoc.CreateTextNode(Employee)
                    Dim CategorieText As XmlText = xmlDoc.CreateTextNode(parentnode.Parent.Text)
                    Dim ProductNameText As XmlText = xmlDoc.CreateTextNode(parentnode.Text)
                    Dim QuantityText As XmlText = xmlDoc.CreateTextNode(Node.Text)
                    Dim ArtNumberText As XmlText = xmlDoc.CreateTextNode(CStr(parentnode.Tag))
                    Dim UnitPriceText As XmlText = xmlDoc.CreateTextNode("")
                    ' Format "g" gives the current date with short time in the current culture's
                    ' general pattern.
                    Dim DatumText As XmlText = xmlDoc.CreateTextNode(Format(Now, "g"))
                    Dim VatpctText As XmlText = xmlDoc.CreateTextNode("")
                    Dim notitieOrderText As XmlText = xmlDoc.CreateTextNode(parentnode.notitie)

                    'making tree
                    RootOrderNode.AppendChild(Table)
                    RootOrderNode.AppendChild(Customer)
                    RootOrderNode.AppendChild(Waiter)
                    RootOrderNode.AppendChild(Categorie)
                    RootOrderNode.AppendChild(ProductName)
                    RootOrderNode.AppendChild(Quantity)
                    RootOrderNode.AppendChild(ArtNumber)
                    RootOrderNode.AppendChild(UnitPrice)
                    RootOrderNode.AppendChild(Datum)
                    RootOrderNode.AppendChild(VATPct)
                    RootOrderNode.AppendChild(notitieOrder)


                    'Insert text
                    Table.AppendChild(TableText)
                    Customer.AppendChild(CustomerText)
                    Waiter.AppendChild(WaiterText)
                    Categorie.AppendChild(CategorieText)
                    ProductName.AppendChild(ProductNameText)
                    Quantity.AppendChild(QuantityText)
                    ArtNumber.AppendChild(ArtNumberText)
                    UnitPrice.AppendChild(UnitPriceText)
                    Datum.AppendChild(DatumText)
                    VATPct.AppendChild(VatpctText)
                    notitieOrder.AppendChild(notitieOrderText)

                End If
            End If
        Catch ex As Exception

        End Try


        ' Children are visited depth-first whether or not this node produced an order.
        For Each n As TreeNode In Node.Nodes
            IterateNodes4XML(n)
        Next

    End Function

End Class
