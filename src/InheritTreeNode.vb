''' <summary>
''' Tree node that carries three extra values: the notitie string and the ItemNode and QtyNode
''' flags. Each is kept in its own private field behind a plain read/write property with no checks,
''' so it starts as Nothing or False.
''' </summary>
Public Class InheritTreeNode
    Inherits System.Windows.Forms.TreeNode

    Private _notitie As String
    Private _ItemNode As Boolean
    Private _QtyNode As Boolean


    Public Property notitie() As String
        Get
            Return _notitie
        End Get
        Set(ByVal value As String)
            _notitie = value
        End Set
    End Property

    Public Property ItemNode() As Boolean
        Get
            Return _ItemNode
        End Get
        Set(ByVal value As Boolean)
            _ItemNode = value
        End Set
    End Property
    Public Property QtyNode() As Boolean
        Get
            Return _QtyNode
        End Get
        Set(ByVal value As Boolean)
            _QtyNode = value
        End Set
    End Property
End Class
