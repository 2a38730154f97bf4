' Stand-in for the DevExpress XtraGrid (GridControl, GridView, CardView, GridColumn, summaries, layouts):
' a DataGridView shows the main view's columns over the bound list; a row handle is the index in that list.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Friend ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False,
            .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Friend ReadOnly Footer As New Label With {.Dock = DockStyle.Bottom, .Visible = False}
        Private fDataSource As Object
        Private fMainView As BaseView
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        ''' <summary>
        ''' A plain Control that is never added to the grid in this stub, where DevExpress gives a
        ''' navigator bar with record buttons.
        ''' </summary>
        Public ReadOnly Property EmbeddedNavigator As New Control
        Public ReadOnly Property LevelTree As New GridLevelNode

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(Footer)
        End Sub

        Public Property DataSource As Object
            Get
                Return fDataSource
            End Get
            Set(value As Object)
                fDataSource = value
                fMainView?.Bind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return fMainView
            End Get
            Set(value As BaseView)
                fMainView = value
                value.Attach(Me)
            End Set
        End Property

        ''' <summary>The bound list (a DataTable gives its DefaultView), Nothing when unbound.</summary>
        Friend Function List() As IList
            If fDataSource Is Nothing Then Return Nothing
            Return TryCast(ListBindingHelper.GetList(fDataSource), IList)
        End Function

        Public Sub ExportToXls(fileName As String)
            GridExport.Xls(fMainView, fileName)
        End Sub
        Public Sub ExportToRtf(fileName As String)
            GridExport.Rtf(fMainView, fileName)
        End Sub
        Public Sub ExportToPdf(fileName As String)
            GridExport.Pdf(fMainView, fileName)
        End Sub
        Public Sub ExportToHtml(fileName As String)
            IO.File.WriteAllText(fileName, GridExport.Html(fMainView))
        End Sub
        Public Sub ExportToMht(fileName As String)
            GridExport.Mht(fMainView, fileName)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            fMainView?.Bind()
        End Sub
        ''' <summary>A closed grid lets go of its list, whose later changes would otherwise reach its emptied rows.</summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Grid.DataSource = Nothing
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            fMainView?.Bind()
        End Sub
    End Class

    ''' <summary>Master-detail levels are kept but not shown (the grid shows the main view only).</summary>
    Public Class GridLevelNode
        Public Property RelationName As String
        Public ReadOnly Property Nodes As New List(Of GridLevelNode)
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>
    ''' Only Auto is defined in this stub, while DevExpress's enum also has Never and Always.
    ''' </summary>
    Public Enum ScrollVisibility
        Auto
    End Enum

    ''' <summary>
    ''' Carries only the column in this stub, while DevExpress's arguments also give the row handle
    ''' and the new value.
    ''' </summary>
    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public Sub New(column As GridColumn)
            Me.Column = column
        End Sub
    End Class

    ''' <summary>Named by handlers that no event is wired to (uiCardListBase).</summary>
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Nothing sets this, so it always reads 0 in this stub, while DevExpress gives the newly
        ''' focused row's handle.
        ''' </summary>
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    ''' <summary>
    ''' Carries no row in this stub, while DevExpress's arguments give the row handle and the row
    ''' object.
    ''' </summary>
    Public Class RowObjectEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>The Options* flags of a view; those the DataGridView has are applied when the view binds, the rest are kept.</summary>
    Public Class ViewOptions
        Public Property MultiSelect As Boolean
        Public Property Editable As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowGroupPanel As Boolean
        Public Property ShowChildrenInGroupPanel As Boolean
        Public Property ShowDetailButtons As Boolean
        Public Property ShowDetailTabs As Boolean
        Public Property AllowZoomDetail As Boolean
        Public Property EnableMasterViewMode As Boolean
        Public Property SmartDetailExpand As Boolean
        Public Property AutoSelectAllInEditor As Boolean
        Public Property AutoUpdateTotalSummary As Boolean
        Public Property KeepFocusedRowOnUpdate As Boolean
        Public Property KeepGroupExpandedOnSorting As Boolean
        Public Property SmartVertScrollBar As Boolean
        Public Property AllowPartialRedrawOnScrolling As Boolean
        Public Property AllowFilter As Boolean
        Public Property AllowGroup As Boolean
    End Class

    ''' <summary>Row API shared by GridView and CardView, over the grid control's DataGridView.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String
        Public Property GridControl As GridControl
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsSelection As New ViewOptions
        Public ReadOnly Property OptionsBehavior As New ViewOptions
        Public ReadOnly Property OptionsView As New ViewOptions
        Public ReadOnly Property OptionsDetail As New ViewOptions
        Public ReadOnly Property OptionsCustomization As New ViewOptions
        Public ReadOnly Property SortInfo As New List(Of GridColumnSortInfo)
        Public Event DoubleClick As EventHandler
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Private Grid As DataGridView
        Private Editor As BaseEdit
        Private EditCell As DataGridViewCell
        Private Selection As New List(Of Integer)
        Private Holding As Boolean
        Private Watched As IBindingList
        Private DragColumn As GridColumn

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        ''' <summary>Called when the view becomes its control's main view: routes the DataGridView's events here.</summary>
        Friend Sub Attach(control As GridControl)
            GridControl = control
            Grid = control.Grid
            AddHandler Grid.DoubleClick, Sub(s, e) RaiseEvent DoubleClick(Me, e)
            AddHandler Grid.CellValueChanged,
                Sub(s, e)
                    If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
                    RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(Grid.Columns(e.ColumnIndex).Tag))
                    UpdateTotalSummary()
                End Sub
            AddHandler Grid.CurrentCellChanged, Sub(s, e) CloseEditor()
            AddHandler Grid.HandleCreated, Sub(s, e) Grid.AllowUserToAddRows = OptionsBehavior.Editable AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None
            ' Widths and order the user gives the columns go back to Columns (layouts and exports read them there).
            AddHandler Grid.ColumnWidthChanged, Sub(s, e) CType(e.Column.Tag, GridColumn).Width = e.Column.Width
            AddHandler Grid.ColumnDisplayIndexChanged,
                Sub(s, e)
                    For Each d As DataGridViewColumn In Grid.Columns
                        If d.Visible Then CType(d.Tag, GridColumn).VisibleIndex = d.DisplayIndex
                    Next
                End Sub
            ' Mono's DataGridView moves no column by its header (and misplaces a DisplayIndex set in code): a header
            ' dropped on another takes that one's place in VisibleIndex, and the columns are rebuilt in that order.
            AddHandler Grid.MouseDown,
                Sub(s, e)
                    Dim h = Grid.HitTest(e.X, e.Y)
                    DragColumn = If(Grid.AllowUserToOrderColumns AndAlso h.Type = DataGridViewHitTestType.ColumnHeader AndAlso
                        Grid.GetColumnDisplayRectangle(h.ColumnIndex, False).Right - e.X > 4, Grid.Columns(h.ColumnIndex).Tag, Nothing)
                End Sub
            AddHandler Grid.MouseUp,
                Sub(s, e)
                    Dim h = Grid.HitTest(e.X, e.Y), moved = DragColumn
                    DragColumn = Nothing
                    If moved Is Nothing OrElse h.Type <> DataGridViewHitTestType.ColumnHeader OrElse Grid.Columns(h.ColumnIndex).Tag Is moved Then Return
                    Dim order = Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex).ToList()
                    Dim place = order.IndexOf(Grid.Columns(h.ColumnIndex).Tag)
                    order.Remove(moved) : order.Insert(place, moved)
                    For i = 0 To order.Count - 1 : order(i).VisibleIndex = i : Next
                    Bind()
                End Sub
            AddHandler Grid.SelectionChanged, Sub(s, e) If Not Holding Then Selection = GridSelection()
            AddHandler Grid.RowsAdded, Sub(s, e) UpdateTotalSummary()
            AddHandler Grid.RowsRemoved, Sub(s, e) UpdateTotalSummary()
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Grid.CellFormatting,
                Sub(s, e)
                    Dim c = If(e.ColumnIndex < 0, Nothing, TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn))
                    ' A display format goes through FormatInfo: one that does not fit the value ("d" on a decimal) shows the value.
                    If c Is Nothing OrElse Not TypeOf c.ColumnEdit Is RepositoryItemImageComboBox AndAlso
                        (c.DisplayFormat.FormatType = FormatType.None OrElse TypeOf c.ColumnEdit Is RepositoryItemCheckEdit) Then Return
                    e.Value = c.GetDisplayText(e.Value) : e.FormattingApplied = True
                End Sub
            AddHandler Grid.CellBeginEdit,
                Sub(s, e)
                    Dim c As GridColumn = Grid.Columns(e.ColumnIndex).Tag
                    If c.ColumnEdit Is Nothing OrElse TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then Return
                    e.Cancel = True
                    ShowEditor(c, Grid(e.ColumnIndex, e.RowIndex))
                End Sub
        End Sub

        ''' <summary>Rebuilds the DataGridView's columns from Columns and binds it to the control's DataSource.</summary>
        Friend Sub Bind()
            ' Changes made to Columns or to the Options* flags after binding reach the
            ' DataGridView only at the next Bind (a new DataSource, EndInit, a restored layout or
            ' a dropped header), while DevExpress shows them at once.
            If Grid Is Nothing Then Return
            CloseEditor()
            Grid.DataSource = Nothing
            Grid.Columns.Clear()
            For Each c In Columns.OrderBy(Function(x) If(x.Visible, x.VisibleIndex, Integer.MaxValue))
                Dim d As DataGridViewColumn = If(TypeOf c.ColumnEdit Is RepositoryItemCheckEdit, New DataGridViewCheckBoxColumn, New DataGridViewTextBoxColumn)
                d.Name = c.Name : d.Tag = c : d.DataPropertyName = c.FieldName : d.HeaderText = c.Caption
                d.Visible = c.Visible : d.Width = c.Width : d.FillWeight = Math.Max(c.Width, 1)
                d.ReadOnly = Not c.OptionsColumn.AllowEdit
                If c.DisplayFormat.FormatType <> FormatType.None Then d.DefaultCellStyle.Format = c.DisplayFormat.FormatString
                If Not OptionsCustomization.AllowSort Then d.SortMode = DataGridViewColumnSortMode.NotSortable
                Grid.Columns.Add(d)
            Next
            Grid.MultiSelect = OptionsSelection.MultiSelect
            Grid.ReadOnly = Not OptionsBehavior.Editable
            ' The new-item row comes once the grid is shown: Mono's DataGridView adds a row of its own when a
            ' list bound before that grows.
            Grid.AllowUserToAddRows = Grid.IsHandleCreated AndAlso OptionsBehavior.Editable AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None
            Grid.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            Grid.RowHeadersVisible = OptionsView.ShowIndicator
            Grid.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
            Grid.AllowUserToResizeColumns = OptionsCustomization.AllowColumnResizing
            Dim bl = TryCast(GridControl.List(), IBindingList)
            If bl IsNot Nothing AndAlso bl.SupportsSorting Then
                For Each s In SortInfo.Where(Function(x) Prop(x.Column.FieldName) IsNot Nothing)
                    bl.ApplySort(Prop(s.Column.FieldName), If(s.SortOrder = ColumnSortOrder.Descending, ListSortDirection.Descending, ListSortDirection.Ascending))
                Next
            End If
            If bl IsNot Watched Then
                If Watched IsNot Nothing Then RemoveHandler Watched.ListChanged, AddressOf ListChanging
                Watched = bl
                If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf ListChanging
            End If
            Grid.DataSource = GridControl.DataSource
            Selection = GridSelection()
            GridControl.Footer.Visible = OptionsView.ShowFooter
            UpdateTotalSummary()
        End Sub

        ''' <summary>In-place editing through the column's repository item: its editor is laid over the cell.</summary>
        Private Sub ShowEditor(c As GridColumn, cell As DataGridViewCell)
            CloseEditor()
            Editor = c.ColumnEdit.CreateEditor()
            EditCell = cell
            Editor.EditValue = cell.Value
            Editor.Bounds = Grid.GetCellDisplayRectangle(cell.ColumnIndex, cell.RowIndex, False)
            AddHandler Editor.Leave, Sub(s, e) CloseEditor()
            AddHandler Editor.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then EditCell = Nothing : CloseEditor()
            Grid.Controls.Add(Editor)
            Editor.Focus()
        End Sub

        Public Sub CloseEditor()
            Grid?.EndEdit()
            If Editor Is Nothing Then Return
            Dim ed = Editor, cell = EditCell
            Editor = Nothing : EditCell = Nothing
            If cell IsNot Nothing AndAlso cell.RowIndex >= 0 AndAlso Not Object.Equals(cell.Value, ed.EditValue) Then
                Dim v = ed.EditValue, pt = Prop(cell.OwningColumn.DataPropertyName)?.PropertyType
                Dim t = If(pt Is Nothing, Nothing, If(Nullable.GetUnderlyingType(pt), pt))
                Try
                    If v IsNot Nothing AndAlso t IsNot Nothing AndAlso Not t.IsInstanceOfType(v) Then v = Convert.ChangeType(v, t)
                    cell.Value = If(v, DBNull.Value)
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                End Try
            End If
            Grid.Controls.Remove(ed)
            ed.Dispose()
        End Sub

        Public Sub UpdateCurrentRow()
            CloseEditor()
            If GridControl?.DataSource IsNot Nothing Then GridControl.BindingContext(GridControl.DataSource).EndCurrentEdit()
        End Sub

        Public Function GetRow(rowHandle As Integer) As Object
            Dim l = GridControl?.List()
            If l Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= l.Count Then Return Nothing
            Return l(rowHandle)
        End Function

        ''' <summary>The current row, else the first row (Integer.MinValue, the invalid handle, when there is none).</summary>
        Public ReadOnly Property FocusedRowHandle As Integer
            Get
                If Grid?.CurrentCell IsNot Nothing Then Return Grid.CurrentCell.RowIndex
                Dim l = GridControl?.List()
                Return If(l IsNot Nothing AndAlso l.Count > 0, 0, Integer.MinValue)
            End Get
        End Property

        Private Function GridSelection() As List(Of Integer)
            Return Grid.SelectedRows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Index).ToList()
        End Function

        ''' <summary>
        ''' Rows removed from the list take their selection with them and shift the rest, as row handles do. This is
        ''' subscribed before the DataGridView binds, so it runs first; the DataGridView's own reselection (it moves the
        ''' selection to the row that takes a removed row's place) is undone once it is done.
        ''' </summary>
        Private Sub ListChanging(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemAdded Then Selection = Selection.Select(Function(i) If(i >= e.NewIndex, i + 1, i)).ToList()
            If e.ListChangedType <> ListChangedType.ItemDeleted Then Return
            Selection = Selection.Where(Function(i) i <> e.NewIndex).Select(Function(i) If(i > e.NewIndex, i - 1, i)).ToList()
            If Holding OrElse Not Grid.IsHandleCreated Then Return
            Holding = True
            Grid.BeginInvoke(New MethodInvoker(
                Sub()
                    Grid.ClearSelection()
                    For Each i In Selection.Where(Function(x) x < Grid.Rows.Count)
                        Grid.Rows(i).Selected = True
                    Next
                    Holding = False
                End Sub))
        End Sub

        ''' <summary>Handles of the selected rows, in ascending order.</summary>
        Public Function GetSelectedRows() As Integer()
            Dim n = If(GridControl?.List()?.Count, 0)
            Return Selection.Where(Function(i) i < n).OrderBy(Function(i) i).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub ClearSelection()
            Selection.Clear()
            Grid?.ClearSelection()
        End Sub

        ''' <summary>Removes the selected rows from the bound list.</summary>
        Public Sub DeleteSelectedRows()
            Dim l = GridControl?.List(), rows = GetSelectedRows()
            If l Is Nothing Then Return
            For i = rows.Length - 1 To 0 Step -1
                If rows(i) < l.Count Then l.RemoveAt(rows(i))
            Next
        End Sub

        ''' <summary>The bound list's property for a field (rows are read through it), Nothing when unbound or unknown.</summary>
        Friend Function Prop(fieldName As String) As PropertyDescriptor
            If GridControl?.DataSource Is Nothing OrElse fieldName Is Nothing Then Return Nothing
            Return ListBindingHelper.GetListItemProperties(GridControl.DataSource).Find(fieldName, True)
        End Function

        ''' <summary>Refreshes the footer's sums (SummaryValue itself is always computed when read).</summary>
        Public Sub UpdateTotalSummary()
            If GridControl Is Nothing OrElse Not OptionsView.ShowFooter Then Return
            GridControl.Footer.Text = String.Join("     ", Columns.Where(Function(c) c.SummaryItem.SummaryType = SummaryItemType.Sum).
                Select(Function(c) c.Caption & ": " & String.Format(If(c.SummaryItem.DisplayFormat, "{0}"), c.SummaryItem.SummaryValue)))
        End Sub

        ''' <summary>Writes the columns' order, width and visibility as XML.</summary>
        Public Sub SaveLayoutToXml(fileName As String)
            Dim x As New XElement("GridLayout", Columns.Select(Function(c) New XElement("Column",
                New XAttribute("Name", If(c.Name, "")), New XAttribute("FieldName", If(c.FieldName, "")), New XAttribute("Visible", c.Visible),
                New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width))))
            x.Save(fileName)
        End Sub

        Public Sub RestoreLayoutFromXml(fileName As String)
            If Not IO.File.Exists(fileName) Then Throw New IO.FileNotFoundException("Layout file not found.", fileName)
            For Each e In XElement.Load(fileName).Elements("Column")
                Dim c = Columns.FirstOrDefault(Function(x) x.Name = e.@Name AndAlso x.FieldName = e.@FieldName)
                If c Is Nothing Then Continue For
                c.Visible = CBool(e.@Visible) : c.VisibleIndex = CInt(e.@VisibleIndex) : c.Width = CInt(e.@Width)
            Next
            Bind()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Bind()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Class GridView
        Inherits BaseView
        ''' <summary>
        ''' Kept only: the new-item row here is the DataGridView's empty row with no prompt, unlike
        ''' DevExpress, which shows this text in it.
        ''' </summary>
        Public Property NewItemRowText As String
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Card

    ''' <summary>Cards are shown as the rows of the same table; the card settings are kept.</summary>
    Public Class CardView
        Inherits BaseView
        Public Property CardCaptionFormat As String
        Public Property CardWidth As Integer
        Public Property FocusedCardTopFieldIndex As Integer
        Public Property VertScrollVisibility As ScrollVisibility
        Public Property DetailHeight As Integer
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class ColumnOptions
        Public Property AllowEdit As Boolean = True
    End Class

    Public Class GridColumnSummaryItem
        Friend Column As GridColumn
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property DisplayFormat As String
        ''' <summary>The footer sum of the column over the bound rows (Sum is the only kind used).</summary>
        Public ReadOnly Property SummaryValue As Object
            Get
                ' Only Sum is computed in this stub, while DevExpress also computes Count,
                ' Average, Min and Max summaries.
                If SummaryType <> SummaryItemType.Sum Then Return Nothing
                Dim l = Column.View?.GridControl?.List(), pd = Column.View?.Prop(Column.FieldName), total As Decimal = 0
                If l IsNot Nothing AndAlso pd IsNot Nothing Then
                    For Each r In l
                        Dim x = pd.GetValue(r)
                        If x IsNot Nothing AndAlso Not IsDBNull(x) AndAlso IsNumeric(x) Then total += CDec(x)
                    Next
                End If
                Return total
            End Get
        End Property
    End Class

    Public Class GridColumn
        Inherits Component
        Friend View As BaseView
        Public Property Name As String
        Public Property Caption As String
        Public Property FieldName As String
        ''' <summary>
        ''' Visible and VisibleIndex are independent in this stub, while in DevExpress a
        ''' VisibleIndex of -1 hides a column and a non-negative one shows it.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New ColumnOptions
        Public ReadOnly Property SummaryItem As New GridColumnSummaryItem
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject

        Public Sub New()
            SummaryItem.Column = Me
        End Sub

        ''' <summary>Cell text: an image combo's item text for its value, else the display format's.</summary>
        Friend Function GetDisplayText(value As Object) As String
            If TypeOf ColumnEdit Is RepositoryItemImageComboBox Then Return ColumnEdit.GetDisplayText(value)
            Return DisplayFormat.GetDisplayText(value)
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)
        Private ReadOnly View As BaseView
        Friend Sub New(view As BaseView)
            Me.View = view
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = View
            MyBase.InsertItem(index, item)
        End Sub
        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
        End Function
    End Class

    Public Class GridColumnSortInfo
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
    End Class

End Namespace
