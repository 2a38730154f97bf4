' Stand-in for the DevExpress XtraTreeList (TreeList, TreeListNode, TreeListColumn): a TreeView whose nodes keep
' one value per column and show the first; nodes can be dragged out as TreeListNode data.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList

    Public Class TreeListOptionsBehavior
        Public Property DragNodes As Boolean
        Public Property Editable As Boolean
    End Class

    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize

        Public ReadOnly Property Columns As TreeListColumnCollection
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
        End Sub

        ''' <summary>Adds a node holding the given column values under parentNode (Nothing: at the root).</summary>
        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode) As TreeListNode
            Dim n As New TreeListNode(CType(nodeData, Object()))
            If parentNode Is Nothing Then Nodes.Add(n) Else parentNode.Nodes.Add(n)
            Return n
        End Function

        ''' <summary>Node ids are not kept: only -1 (the root) is used as a parent id.</summary>
        Public Function AppendNode(nodeData As Object, parentNodeId As Integer) As TreeListNode
            ' Any parentNodeId, not just -1, puts the node at the root, unlike DevExpress, which
            ' appends it under the node with that id.
            Return AppendNode(nodeData, CType(Nothing, TreeListNode))
        End Function

        ''' <summary>
        ''' This property is read-only here, unlike DevExpress, where setting FocusedNode moves the
        ''' focus.
        ''' </summary>
        Public ReadOnly Property FocusedNode As TreeListNode
            Get
                Return TryCast(SelectedNode, TreeListNode)
            End Get
        End Property

        Protected Overrides Sub OnItemDrag(e As ItemDragEventArgs)
            MyBase.OnItemDrag(e)
            If OptionsBehavior.DragNodes Then DoDragDrop(e.Item, DragDropEffects.Copy Or DragDropEffects.Move)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    Public Class TreeListNode
        Inherits TreeNode
        Private ReadOnly Values As Object()

        Public Sub New(values As Object())
            MyBase.New(If(values Is Nothing OrElse values.Length = 0, "", Convert.ToString(values(0))))
            Me.Values = If(values, New Object() {})
        End Sub

        Public Function GetDisplayText(column As Integer) As String
            Return If(column < Values.Length, Convert.ToString(Values(column)), "")
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListColumn
        Inherits Component
        Friend Tree As TreeList
        Public Property Name As String
        Public Property Caption As String
        Public Property FieldName As String
        Public Property MinWidth As Integer
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Private fSortOrder As SortOrder

        ''' <summary>Sorts the tree's nodes by their text (every level).</summary>
        Public Property SortOrder As SortOrder
            Get
                Return fSortOrder
            End Get
            Set(value As SortOrder)
                fSortOrder = value
                If Tree Is Nothing OrElse value = SortOrder.None Then Return
                Dim sign = If(value = SortOrder.Descending, -1, 1)
                ' Whichever column sets the order, nodes are compared by their shown text, which
                ' is the first value, unlike DevExpress, which sorts by that column's values.
                Tree.TreeViewNodeSorter = Comparer(Of TreeNode).Create(Function(a, b) sign * String.Compare(a.Text, b.Text, StringComparison.CurrentCultureIgnoreCase))
                Tree.Sort()
            End Set
        End Property
    End Class

    Public Class TreeListColumnCollection
        Inherits List(Of TreeListColumn)
        Private ReadOnly Tree As TreeList
        Friend Sub New(tree As TreeList)
            Me.Tree = tree
        End Sub
        Public Shadows Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                c.Tree = Tree
                Add(c)
            Next
        End Sub
    End Class

End Namespace
