' Stand-in for TreeViewAdv (Aga.Controls, a tree-with-columns view), which no package registry serves: only
' the members lorviNor's designers set, written from them. The designers make the columns and node
' controls but put them in no tree view, so these are settings holders and nothing is drawn.

Namespace Aga.Controls.Tree

    Public Class TreeColumn
        Inherits Component
        Public Property Header As String
        Public Property IsVisible As Boolean = True
        Public Property SortOrder As SortOrder
        Public Property TooltipText As String
        Public Property Width As Integer = 50
    End Class

End Namespace

Namespace Aga.Controls.Tree.NodeControls

    Public Class NodeTextBox
        Inherits Component
        Public Property DataPropertyName As String
        Public Property EditEnabled As Boolean
        Public Property EditOnClick As Boolean
        Public Property Font As Font
        Public Property IncrementalSearchEnabled As Boolean
        Public Property LeftMargin As Integer
        Public Property ParentColumn As TreeColumn
    End Class

    Public Class NodeIntegerTextBox
        Inherits NodeTextBox
    End Class

End Namespace
