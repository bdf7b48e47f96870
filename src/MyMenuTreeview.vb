' On a right mouse press, the tree view selects the node under the pointer and raises
' ContextChanged with that node.
Imports System.Windows.Forms
Public Class MyMenuTreeView
    Inherits ValrolioControls.ocTreeView

    Public Event ContextChanged(ByVal sender As Object, ByVal e As TreeViewEventArgs)

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The base handler runs first, so normal mouse handling happens before the selection
        ' changes.
        MyBase.OnMouseDown(e)
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                ' Over empty space GetNodeAt returns Nothing, so the selection is cleared and the
                ' event carries no node.
                Dim ClickedNode As TreeNode = Me.GetNodeAt(e.X, e.Y)
                Me.SelectedNode = ClickedNode

                RaiseEvent ContextChanged(Me, New System.Windows.Forms.TreeViewEventArgs(ClickedNode, System.Windows.Forms.TreeViewAction.ByMouse))

            End If
        Catch ex As Exception
            ' Any failure is shown in a message box and not passed on.
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
