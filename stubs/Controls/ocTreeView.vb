' Stand-in for the tree view of an outside controls library that can't be had here: a plain
' TreeView, which is all that MyMenuTreeView builds on.
Imports System.Windows.Forms

Namespace ValrolioControls

    Public Class ocTreeView
        Inherits TreeView
    End Class

End Namespace
