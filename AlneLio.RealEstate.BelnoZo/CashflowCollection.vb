Imports System.ComponentModel
''' <summary>
''' Binding list of CashflowYear entries that can also sit on a form as a component, and can be
''' sorted by any column and later restored to its pre-sort order.
''' </summary>
Public Class CashflowCollection
    Inherits BindingList(Of CashflowYear)
    Implements IComponent

#Region " Builtin Support "
    ' This section adds the Builtin functionalty to Inherited Components

    ' This is a Hidden Property, Defined in the "IComponent" Interface
    ' It is used Internally by VisualStudio when in Design Mode.
    Private m_Site As ISite = Nothing

    ' Defined in the "IComponent" interface
    Public Event Disposed(ByVal sender As Object, ByVal e As EventArgs) Implements IComponent.Disposed

    ''' <summary>
    ''' The designer assigns this when the list is placed on a form; otherwise it stays Nothing.
    ''' </summary>
    Protected Property Site() As ISite Implements IComponent.Site
        Get
            Return m_Site
        End Get
        Set(ByVal Value As System.ComponentModel.ISite)
            m_Site = Value
        End Set
    End Property

    ' Defined in the "IDisposeable" interface
    Public Sub Dispose() Implements IComponent.Dispose
        ' Clearing Items directly skips ClearItems, so bound controls get no ListChanged event
        ' here.
        Me.Items.Clear()
        'the Items collection must be empty before disposing

        ' Raise the "Disposed" event.
        RaiseEvent Disposed(Me, EventArgs.Empty)
    End Sub

#End Region

#Region " Sort Support "

    'the list supports sorting
    Private m_SupportsSorting As Boolean = True

    'shadows the core sort behaviour
    Protected Overrides ReadOnly Property SupportsSortingCore() As Boolean
        Get
            'make the list support the sort behaviour and support custom comparer
            Return m_SupportsSorting
        End Get
    End Property

    'the original list...this will preserve 
    'the original list base order
    Private m_OriginalList As ArrayList

    'the direction of the sort that was applied
    Private m_SortDirection As ListSortDirection

    Protected Overrides ReadOnly Property SortDirectionCore() As ListSortDirection
        Get
            Return m_SortDirection
        End Get
    End Property

    'the property being sorted upon (it is tied to the SortProperty 
    'of the IBindingList interface)
    Private m_SortProperty As PropertyDescriptor

    'make the sortproperty accessible (it is set by the Custom SortProperty 
    'that is part of the IBindingListInterface.
    Protected Overrides ReadOnly Property SortPropertyCore() As PropertyDescriptor
        Get
            Return m_SortProperty
        End Get
    End Property

    'are we currently sorted....
    Protected Overrides ReadOnly Property IsSortedCore() As Boolean
        Get
            ' Sorted state comes only from the sort property, so setting it to Nothing is what
            ' ends the sort.
            Return m_SortProperty IsNot Nothing
        End Get
    End Property

    'we only want to do this once!!!
    Private Sub SaveList()

        'we will create the original list only once when the sort is applied
        'as long as we have the original that is good, if we dump it 
        'the original order is lost
        m_OriginalList = New ArrayList(Me.Items)

    End Sub

    'This will let you populate one list from another
    'which is needed since we will be replacing the contents of the collection
    'with the sorted list.
    'it is not important if you implement the sort in a manner 
    'that maintains the original list! I have elected to do this 
    'as it serves the purpose or resorting and I DON'T have to create a 
    'separate list!
    Private Sub ResetList(ByVal NewList As ArrayList)

        ' clear the current list 
        Me.ClearItems()    'that is why we must populate 
        'with the contents of the new list, then and then only will 
        'the inner list change to the resorted list

        'populate with the new sorted list
        Dim Item As CashflowYear
        For Each Item In NewList
            ' Add goes through BindingList, so each item raises its own ListChanged notification.
            Me.Add(Item)
        Next

    End Sub

    'Perform the Sort
    Private Sub DoSort()

        'call the Containers Sort
        Dim Comparer As New CashflowYearComparer(m_SortProperty, m_SortDirection)
        ' Sort a copy, because ResetList clears Items before refilling it; passing Items itself
        ' would leave the list empty.
        Dim ListRef As New ArrayList(Me.Items)
        ' ArrayList.Sort is not stable, so entries with equal keys may swap places between sorts.
        ListRef.Sort(Comparer)

        'this is called so I have made a separate call for code clarity
        'other wise it is getting buried in the DoSort

        'repopulate using the new list set 
        ResetList(ListRef)

    End Sub

    'Your basic dance steps (not funny I know, but you get the idea)
    'come to think of it there isn't much else you can do...similar to 
    ' the build in sort implementation provided by the framework!
    Protected Overrides Sub ApplySortCore(ByVal prop As PropertyDescriptor, _
        ByVal direction As ListSortDirection)

        'set the property we will sort upon
        m_SortProperty = prop

        'set the current direction
        m_SortDirection = direction

        'try to set the list
        If m_OriginalList Is Nothing Then
            ' The snapshot is taken only on the first sort, so later sorts never overwrite the
            ' order that RemoveSortCore restores.
            SaveList()
        End If

        'fire the sort
        DoSort()

    End Sub

    'So, when we remove the sort we will
    'reset everything as follows
    '1) Sort direction default ListSortDirection.Ascending
    '2) Sort Property gets set to Nothing
    '3) Base List get's reset to Original
    Protected Overrides Sub RemoveSortCore()

        'reset our sorted ArrayList with the original, keeping only items still present
        'and appending any added since the snapshot
        If m_OriginalList IsNot Nothing Then
            Dim Restored As New ArrayList()
            For Each Item As CashflowYear In m_OriginalList
                If Me.Items.Contains(Item) Then Restored.Add(Item)
            Next
            For Each Item As CashflowYear In Me.Items
                If Not Restored.Contains(Item) Then Restored.Add(Item)
            Next
            ResetList(Restored)
            m_OriginalList = Nothing
        End If

        'reset everything to previous state
        m_SortDirection = ListSortDirection.Ascending
        ' This is what makes IsSortedCore report False afterwards.
        m_SortProperty = Nothing

    End Sub

#End Region

End Class
