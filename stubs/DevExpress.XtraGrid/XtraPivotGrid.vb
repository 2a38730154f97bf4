' Stand-in for the DevExpress XtraPivotGrid (PivotGridControl, PivotGridField, PivotGridGroup): a read-only table of
' the data-area fields summed per distinct row-area value.
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotDataArea
        ColumnArea
    End Enum

    Public Class PivotGridField
        Inherits Component
        Public Property Name As String
        Public Property FieldName As String
        Public Property Area As PivotArea
        Public Property AreaIndex As Integer
        Public Property Width As Integer = 100

        ''' <summary>The column title: the field name split at its words ("NetOperatingIncome" gives "Net Operating Income").</summary>
        Friend Function Title() As String
            Return Text.RegularExpressions.Regex.Replace(If(FieldName, ""), "(?<=[a-z])(?=[A-Z])", " ")
        End Function
    End Class

    Public Class PivotGridGroup
        Public Property Caption As String
        Public ReadOnly Property Fields As New List(Of PivotGridField)
    End Class

    Public Class PivotGridOptionsDataField
        Public Property Area As PivotDataArea
        Public Property AreaIndex As Integer
    End Class

    Public Class PivotGridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .RowHeadersVisible = False}
        Private fDataSource As Object
        Public ReadOnly Property Fields As New List(Of PivotGridField)
        ''' <summary>
        ''' Groups and OptionsDataField are only stored and never read, so fields are not grouped
        ''' and data-field headers are never placed, unlike DevExpress, where a group's fields
        ''' expand and collapse together.
        ''' </summary>
        Public ReadOnly Property Groups As New List(Of PivotGridGroup)
        Public ReadOnly Property OptionsDataField As New PivotGridOptionsDataField

        Public Sub New()
            Controls.Add(Grid)
        End Sub

        ''' <summary>A list, or a BindingSource whose changes refill the table.</summary>
        Public Property DataSource As Object
            Get
                Return fDataSource
            End Get
            Set(value As Object)
                If TypeOf fDataSource Is IBindingList Then RemoveHandler CType(fDataSource, IBindingList).ListChanged, AddressOf SourceChanged
                fDataSource = value
                If TypeOf value Is IBindingList Then AddHandler CType(value, IBindingList).ListChanged, AddressOf SourceChanged
                Fill()
            End Set
        End Property

        Private Sub SourceChanged(sender As Object, e As ListChangedEventArgs)
            Fill()
        End Sub

        Private Sub Fill()
            Dim list = If(fDataSource Is Nothing, Nothing, TryCast(ListBindingHelper.GetList(fDataSource), IList))
            If list Is Nothing Then Grid.DataSource = Nothing : Return
            Dim props = ListBindingHelper.GetListItemProperties(fDataSource)
            ' Filter-area fields are skipped and no filtering is applied, unlike DevExpress, where
            ' filter-area fields let the user filter the data.
            Dim inArea = Function(a As PivotArea) Fields.Where(Function(f) f.Area = a AndAlso props.Find(f.FieldName, True) IsNot Nothing).OrderBy(Function(f) f.AreaIndex).ToArray()
            Dim rowFields = inArea(PivotArea.RowArea), dataFields = inArea(PivotArea.DataArea)
            Dim key = Function(item As Object, fs As PivotGridField()) String.Join(" | ", fs.Select(Function(f) Convert.ToString(props.Find(f.FieldName, True).GetValue(item))))
            Dim t As New DataTable, rows As New Dictionary(Of String, DataRow)
            For Each f In rowFields : t.Columns.Add(f.Title()) : Next
            For Each f In dataFields : t.Columns.Add(f.Title(), GetType(Decimal)).DefaultValue = 0D : Next
            For Each item In list
                Dim rk = key(item, rowFields), r As DataRow = Nothing
                If Not rows.TryGetValue(rk, r) Then
                    r = t.NewRow()
                    For Each f In rowFields : r(f.Title()) = Convert.ToString(props.Find(f.FieldName, True).GetValue(item)) : Next
                    t.Rows.Add(r) : rows(rk) = r
                End If
                For Each f In dataFields
                    Dim v = props.Find(f.FieldName, True).GetValue(item)
                    If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v) Then r(f.Title()) += CDec(v)
                Next
            Next
            ' No grand total row or column is added, unlike DevExpress, which shows grand totals
            ' by default.
            Grid.DataSource = t
            For Each c As DataGridViewColumn In Grid.Columns
                If c.ValueType Is GetType(Decimal) Then c.DefaultCellStyle.Format = "n2"
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Fill()
        End Sub
    End Class

End Namespace
