' Keeps a list of items alongside a sorted key table that maps each item's key to its current
' position in the list, so items can be fetched or removed by key as well as by position. Keys
' come from an explicit argument or, by reflection, from the item property whose name is given to
' the constructor. Every insert or removal shifts the stored positions so they keep matching the
' list. The CollectionBase completion hooks then rebind an attached grid, when one is set, and
' raise CountChange.
Imports DevExpress.XtraGrid

Public MustInherit Class TigerCollectionBase
    Inherits CollectionBase

    ''' <summary>
    ''' Raised after clears, inserts and removals on the inner list; replacing an item raises
    ''' nothing.
    ''' </summary>
    Public Event CountChange(ByVal sender As Object, ByVal e As CountEventArgs)

    ''' <summary>
    ''' Carries the kind of change and the affected item; Item is Nothing for a clear.
    ''' </summary>
    Public Class CountEventArgs
        Inherits EventArgs

        Enum ChangeTypes
            Increased
            Decreased
            Cleared
        End Enum

        Public Sub New(ByVal changetype As ChangeTypes)
            Me.New(changetype, Nothing)
        End Sub

        Public Sub New(ByVal changetype As ChangeTypes, ByVal item As Object)
            _ChangeType = changetype
            _Item = item
        End Sub


        Private _ChangeType As ChangeTypes
        Public Property ChangeType() As ChangeTypes
            Get
                Return _ChangeType
            End Get
            Set(ByVal Value As ChangeTypes)
                _ChangeType = Value
            End Set
        End Property

        Private _Item As Object
        Public Property Item() As Object
            Get
                Return _Item
            End Get
            Set(ByVal Value As Object)
                _Item = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Adds each item in turn and returns their positions; a duplicate key makes SortedList.Add
    ''' throw before that item is appended, leaving earlier items in place.
    ''' </summary>
    Protected Function Add(ByVal Items As TigerCollectionBase) As Integer()
        Dim idxs As New ArrayList
        Dim item, key As Object
        For Each item In Items
            ' Reads the key from the property named by keymember on the item's runtime type.
            key = item.GetType().GetProperty(keymember).GetValue(item, Nothing)
            ' The new item's position is List.Count before the append, e.g. 3 when three items
            ' already exist.
            keys.Add(key, List.Count)
            List.Add(item)
            idxs.Add(keys.Item(key))
        Next
        Return CType(idxs.ToArray(GetType(Integer)), Integer())
    End Function

    Protected Function Add(ByVal Items() As Object) As Integer()
        Dim idxs As New ArrayList
        Dim item, key As Object
        For Each item In Items
            key = item.GetType().GetProperty(keymember).GetValue(item, Nothing)
            keys.Add(key, List.Count)
            List.Add(item)
            idxs.Add(keys.Item(key))
        Next
        Return CType(idxs.ToArray(GetType(Integer)), Integer())
    End Function

    Protected Function Add(ByVal Item As Object) As Integer
        Dim key As Object
        key = Item.GetType().GetProperty(keymember).GetValue(Item, Nothing)
        keys.Add(key, List.Count)
        List.Add(Item)
        Return CInt(keys.Item(key))
    End Function

    Protected Function Add(ByVal Item As Object, ByVal Key As Object) As Integer
        keys.Add(Key, List.Count)
        List.Add(Item)
        Return CInt(keys.Item(Key))
    End Function

    ''' <summary>
    ''' Looks up the stored position for the key, then returns the item at that position.
    ''' </summary>
    Protected Default ReadOnly Property Item(ByVal Key As String) As Object
        Get
            Return List.Item(CType(keys.Item(Key), Integer))
        End Get
    End Property

    Protected Default ReadOnly Property Item(ByVal Index As Integer) As Object
        Get
            Return List.Item(Index)
        End Get
    End Property

    ''' <summary>
    ''' The item's key entry is found by its position and removed before DecreaseIndexes runs, so
    ''' the removed position is not shifted with the rest.
    ''' </summary>
    Protected Sub Remove(ByVal Item As Object)
        Dim index As Integer = List.IndexOf(Item)
        keys.RemoveAt(keys.IndexOfValue(index))
        List.Remove(Item)
        DecreaseIndexes(index)
    End Sub

    Public Sub RemoveAt(ByVal Key As Object)
        Dim index As Integer = CInt(keys.Item(Key))
        keys.Remove(Key)
        List.RemoveAt(index)
        DecreaseIndexes(index)
    End Sub

    Public Sub RemoveAt(ByVal Index As Integer)
        keys.RemoveAt(keys.IndexOfValue(Index))
        List.RemoveAt(Index)
        DecreaseIndexes(Index)
    End Sub

    Public Function IndexOf(ByVal Key As Object) As Integer
        Return List.IndexOf(List.Item(CInt(keys.Item(Key))))
    End Function

    Public Function IndexOf(ByVal Item As Integer) As Integer
        Dim intIndex As Integer
        intIndex = List.IndexOf(Item)
        Return intIndex
    End Function

    Protected Sub Insert(ByVal Index As Integer, ByVal Item As Object)
        Dim key As Object = Item.GetType().GetProperty(keymember).GetValue(Item, Nothing)
        If keys.Contains(key) Then Throw New ArgumentException("An item with the same key has already been added.")
        ' Positions are shifted before the new key is stored, so the new entry is not shifted with
        ' them: inserting at 1 into positions 0, 1, 2 makes them 0, 2, 3 and gives the new key 1.
        Me.IncreaseIndexes(Index)
        keys.Add(key, Index)
        List.Insert(Index, Item)
    End Sub

    Protected Sub Insert(ByVal Index As Integer, ByVal Item As Object, ByVal Key As Object)
        If keys.Contains(Key) Then Throw New ArgumentException("An item with the same key has already been added.")
        Me.IncreaseIndexes(Index)
        keys.Add(Key, Index)
        List.Insert(Index, Item)
    End Sub

    Protected Function Contains(ByVal Item As Object) As Boolean
        Return List.Contains(Item)
    End Function


    Public Sub New(ByVal KeyMember As String)
        Me.keymember = KeyMember
    End Sub

    ''' <summary>
    ''' Maps each key to its item's position in List; the values stay in step with List only through
    ''' the Add, Insert and Remove members here.
    ''' </summary>
    Protected keys As New SortedList
    Protected keymember As String
    Private boundgrid As GridControl

    ''' <summary>
    ''' Clearing the list also empties the key table so no key points at a missing position.
    ''' </summary>
    Protected Overrides Sub OnClearComplete()
        MyBase.OnClearComplete()
        keys.Clear()
        If Not boundgrid Is Nothing Then RefreshGrid()
        RaiseEvent CountChange(Me, New CountEventArgs(CountEventArgs.ChangeTypes.Cleared))
    End Sub

    Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
        MyBase.OnInsertComplete(index, value)
        If Not boundgrid Is Nothing Then RefreshGrid()
        RaiseEvent CountChange(Me, New CountEventArgs(CountEventArgs.ChangeTypes.Increased, value))
    End Sub

    Protected Overrides Sub OnRemoveComplete(ByVal index As Integer, ByVal value As Object)
        MyBase.OnRemoveComplete(index, value)
        If Not boundgrid Is Nothing Then RefreshGrid()
        RaiseEvent CountChange(Me, New CountEventArgs(CountEventArgs.ChangeTypes.Decreased, value))
    End Sub

    Protected Overrides Sub OnSetComplete(ByVal index As Integer, ByVal oldValue As Object, ByVal newValue As Object)
        If Not boundgrid Is Nothing Then RefreshGrid()
    End Sub

    Public Sub CopyTo(ByVal array As System.Array, ByVal index As Integer)
        Me.InnerList.CopyTo(array, index)
    End Sub

    Public Sub BoundDataGrid(ByVal dg As GridControl)
        boundgrid = dg
    End Sub

    ''' <summary>
    ''' Adds one to every stored position at or above start, walking the live value list from its
    ''' end.
    ''' </summary>
    Private Sub IncreaseIndexes(ByVal start As Integer)
        Dim listofkeys As IList = keys.GetValueList()
        Dim i As Integer
        For i = listofkeys.Count - 1 To 0 Step -1
            If listofkeys.Item(i) >= start Then
                keys.SetByIndex(keys.IndexOfValue(listofkeys.Item(i)), listofkeys.Item(i) + 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Subtracts one from every stored position at or above start; e.g. after removing position 1
    ''' from 0, 1, 2, 3 the left 0, 2, 3 become 0, 1, 2.
    ''' </summary>
    Private Sub DecreaseIndexes(ByVal start As Integer)
        Dim listofkeys As IList = keys.GetValueList()
        Dim i As Integer
        For i = listofkeys.Count - 1 To 0 Step -1
            If listofkeys.Item(i) >= start Then
                keys.SetByIndex(keys.IndexOfValue(listofkeys.Item(i)), listofkeys.Item(i) - 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clearing DataSource before setting it back to this collection makes the grid bind again and
    ''' show the current contents.
    ''' </summary>
    Private Sub RefreshGrid()
        boundgrid.DataSource = Nothing
        boundgrid.DataSource = Me
    End Sub
End Class
