''' <summary>
''' One page of the main menu: large-icon entries the builders add to Listview, with one image
''' list per menu kind. A double-click on an entry is passed on as Double_Click.
''' </summary>
Public Class uiMenu

    Public Event Double_Click(ByVal item As System.Windows.Forms.ListViewItem)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The list the builders fill; the same control as ListView1.
    ''' </summary>
    Public ReadOnly Property Listview() As System.Windows.Forms.ListView
        Get
            Return ListView1
        End Get
    End Property

    ''' <summary>
    ''' The entry whose Name key or Text equals name (the ribbon galleries pass the Text), or
    ''' Nothing.
    ''' </summary>
    Public Function GetItem(ByVal name As String) As System.Windows.Forms.ListViewItem
        For Each Item As System.Windows.Forms.ListViewItem In ListView1.Items
            If Item.Name = name OrElse Item.Text = name Then Return Item
        Next
        Return Nothing
    End Function

    Public Sub SortAscending()
        ListView1.Sorting = SortOrder.Ascending
        ListView1.Sort()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        RaiseEvent Double_Click(ListView1.SelectedItems(0))
    End Sub

End Class
