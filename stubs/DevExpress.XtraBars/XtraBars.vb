' Stand-in for DevExpress.XtraBars (bar manager, bars, bar items, popup menus): written from this program's calls
' only. Items show as WinForms ToolStrip buttons and menu items and raise ItemClick.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    Public Enum BarButtonStyle
        [Default]
        DropDown
        Check
    End Enum

    ''' <summary>
    ''' Only two of the DevExpress values exist here; OnlyInRuntime and OnlyInCustomizing are
    ''' absent.
    ''' </summary>
    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        CaptionGlyph
    End Enum

    Public Enum MenuDrawMode
        [Default]
        SmallImagesText
        LargeImagesText
        LargeImagesTextDescription
    End Enum

    ''' <summary>
    ''' Only Top and Bottom exist in this stub, so bars cannot dock left, right or float as
    ''' DevExpress bars can.
    ''' </summary>
    Public Enum BarDockStyle
        Top
        Bottom
    End Enum

    <Flags()> Public Enum BarCanDockStyle
        Bottom = 16
    End Enum

    Public Enum BarMdiMenuMergeStyle
        Never
    End Enum

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Class BarShortcut
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    ''' <summary>One place of an item in a bar, menu or ribbon group.</summary>
    Public Class BarItemLink
        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    Public Class LinkPersistInfo
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class BarItemLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItemLink)
        Friend Changed As Action
        Public Overloads Function Add(ByVal item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function
        Public Overloads Function Add(ByVal item As BarItem, ByVal beginGroup As Boolean) As BarItemLink
            Dim link As New BarItemLink(item, beginGroup)
            MyBase.Add(link)
            Return link
        End Function
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BarItemLink)
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            If Changed IsNot Nothing Then Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Changed IsNot Nothing Then Changed()
        End Sub

        ''' <summary>Puts one view per visible link into a tool strip or menu, a separator before each group start.</summary>
        Friend Sub Fill(ByVal target As ToolStripItemCollection, ByVal inMenu As Boolean, ByVal large As Boolean)
            For Each link As BarItemLink In Me
                If link.Item Is Nothing Then Continue For
                If link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                target.Add(link.Item.CreateView(link, inMenu, large))
            Next
        End Sub
    End Class

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
        Friend Changed As Action
        Public Overloads Sub AddRange(ByVal infos As LinkPersistInfo())
            MyBase.AddRange(infos)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    ''' <summary>Base of every command item. Keeps the tool strip items that show it and updates them when a property changes.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarItem
        Inherits Component

        Private mCaption As String = ""
        Private mEnabled As Boolean = True
        Private mVisibility As BarItemVisibility = BarItemVisibility.Always
        Private mGlyph As Image
        Private mLargeGlyph As Image
        Friend ReadOnly Views As New List(Of ToolStripItem)

        Public Event ItemClick As ItemClickEventHandler

        Public Property Id As Integer
        Public Property Name As String
        Public Property Description As String
        Public Property PaintStyle As BarItemPaintStyle
        ''' <summary>
        ''' Never shown in this stub: Apply uses Description as the tooltip, while DevExpress shows
        ''' SuperTip as the item's hint.
        ''' </summary>
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property LargeGlyphDisabled As Image
        ''' <summary>
        ''' Ignored here: a ribbon view is large whenever LargeGlyph is set (tag "L" in Track),
        ''' whereas DevExpress picks the size from RibbonStyle.
        ''' </summary>
        Public Property RibbonStyle As DevExpress.XtraBars.Ribbon.RibbonItemStyles
        Public Property Manager As BarManager
        Public Property ItemShortcut As BarShortcut

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                Refresh()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                Refresh()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return mVisibility
            End Get
            Set(ByVal value As BarItemVisibility)
                mVisibility = value
                Refresh()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return mGlyph
            End Get
            Set(ByVal value As Image)
                mGlyph = value
                Refresh()
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return mLargeGlyph
            End Get
            Set(ByVal value As Image)
                mLargeGlyph = value
                Refresh()
            End Set
        End Property

        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub

        Protected Friend Overridable Sub OnClick(ByVal link As BarItemLink)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs())
        End Sub

        ''' <summary>Makes the tool strip item that shows this item in a bar (large: ribbon size) or a menu.</summary>
        Friend Overridable Function CreateView(ByVal link As BarItemLink, ByVal inMenu As Boolean, ByVal large As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inMenu Then v = New ToolStripMenuItem() Else v = New ToolStripButton()
            AddHandler v.Click, Sub() If mEnabled Then OnClick(link)
            Return Track(v, inMenu, large)
        End Function

        Friend Function Track(ByVal v As ToolStripItem, ByVal inMenu As Boolean, ByVal large As Boolean) As ToolStripItem
            ' M: menu entry; L: large ribbon button; R: small ribbon button; S: tool bar button (glyph only when it has one).
            v.Tag = If(inMenu, "M", If(large, If(mLargeGlyph IsNot Nothing, "L", "R"), "S"))
            Views.Add(v)
            AddHandler v.Disposed, Sub() Views.Remove(v)
            Apply(v)
            Return v
        End Function

        Friend Sub Refresh()
            For Each v As ToolStripItem In Views.ToArray()
                Dim owner As ToolStrip = v.Owner
                If owner IsNot Nothing AndAlso owner.IsHandleCreated AndAlso owner.InvokeRequired Then
                    owner.BeginInvoke(New Action(Of ToolStripItem)(AddressOf Apply), v)
                Else
                    Apply(v)
                End If
            Next
        End Sub

        Protected Friend Overridable Sub Apply(ByVal v As ToolStripItem)
            Dim kind As String = CStr(v.Tag)
            v.Text = mCaption
            v.Enabled = mEnabled
            v.Available = mVisibility <> BarItemVisibility.Never
            v.ToolTipText = Description
            If kind = "L" Then
                v.Image = If(Not mEnabled AndAlso LargeGlyphDisabled IsNot Nothing, LargeGlyphDisabled, mLargeGlyph)
                v.ImageScaling = ToolStripItemImageScaling.None
                v.TextImageRelation = TextImageRelation.ImageAboveText
            Else
                v.Image = If(mGlyph, mLargeGlyph)
                v.ImageScaling = ToolStripItemImageScaling.SizeToFit
                v.DisplayStyle = If(kind = "S" AndAlso v.Image IsNot Nothing AndAlso PaintStyle = BarItemPaintStyle.Standard,
                                    ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.ImageAndText)
            End If
            Dim mi As ToolStripMenuItem = TryCast(v, ToolStripMenuItem)
            If mi IsNot Nothing AndAlso ItemShortcut IsNot Nothing Then mi.ShortcutKeyDisplayString = New KeysConverter().ConvertToString(ItemShortcut.Key)
        End Sub

        ''' <summary>Runs the item whose shortcut matches the keys; used by the forms that carry bars or a ribbon.</summary>
        Friend Function TryShortcut(ByVal keyData As Keys) As Boolean
            If ItemShortcut Is Nothing OrElse ItemShortcut.Key <> keyData OrElse Not mEnabled OrElse mVisibility = BarItemVisibility.Never Then Return False
            OnClick(Nothing)
            Return True
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        ''' <summary>
        ''' Check is not honoured: this stub keeps no Down state and AllowAllUp is never read, while
        ''' a DevExpress Check-style button toggles Down on each click.
        ''' </summary>
        Public Property ButtonStyle As BarButtonStyle
        Public Property ActAsDropDown As Boolean
        Public Property AllowAllUp As Boolean
        Public Property DropDownControl As PopupMenu

        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal inMenu As Boolean, ByVal large As Boolean) As ToolStripItem
            If ButtonStyle <> BarButtonStyle.DropDown OrElse DropDownControl Is Nothing Then Return MyBase.CreateView(link, inMenu, large)
            Dim v As ToolStripDropDownItem
            If inMenu Then
                v = New ToolStripMenuItem()
                If Not ActAsDropDown Then AddHandler v.Click, Sub() If Enabled Then OnClick(link)
            ElseIf ActAsDropDown Then
                v = New ToolStripDropDownButton()
            Else
                Dim sb As New ToolStripSplitButton()
                AddHandler sb.ButtonClick, Sub() If Enabled Then OnClick(link)
                v = sb
            End If
            DropDownControl.FillDropDown(v)
            AddHandler v.DropDownOpening, Sub() DropDownControl.FillDropDown(v)
            Return Track(v, inMenu, large)
        End Function
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        ''' <summary>
        ''' Stored but never applied to the ToolStripLabel, unlike DevExpress, which aligns the
        ''' static item's text by it.
        ''' </summary>
        Public Property TextAlignment As StringAlignment

        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal inMenu As Boolean, ByVal large As Boolean) As ToolStripItem
            Return Track(New ToolStripLabel(), inMenu, False)
        End Function
    End Class

    ''' <summary>An editor in a bar; shows its caption and its combo box items.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property Width As Integer

        ''' <summary>
        ''' The box bypasses Track, so later Caption, Enabled or Visibility changes never reach it,
        ''' and the picked entry is kept nowhere, whereas a DevExpress BarEditItem holds the
        ''' editor's value in EditValue.
        ''' </summary>
        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal inMenu As Boolean, ByVal large As Boolean) As ToolStripItem
            Dim box As New ToolStripComboBox() With {.ToolTipText = Caption}
            If Width > 0 Then box.Width = Width
            Dim combo = TryCast(Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
            If combo IsNot Nothing Then box.Items.AddRange(combo.Items.Cast(Of Object).ToArray())
            Return box
        End Function
    End Class

    ''' <summary>Lists the MDI children of the form that carries the bar; picking one activates it.</summary>
    Public Class BarMdiChildrenListItem
        Inherits BarItem

        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal inMenu As Boolean, ByVal large As Boolean) As ToolStripItem
            Dim v As ToolStripDropDownItem
            If inMenu Then v = New ToolStripMenuItem() Else v = New ToolStripDropDownButton()
            v.DropDownItems.Add("")
            AddHandler v.DropDownOpening, Sub() ListChildren(v)
            Return Track(v, inMenu, large)
        End Function

        Private Sub ListChildren(ByVal v As ToolStripDropDownItem)
            v.DropDownItems.Clear()
            Dim parent As Form = If(Manager IsNot Nothing, Manager.Form, Nothing)
            If parent Is Nothing AndAlso v.Owner IsNot Nothing Then parent = v.Owner.FindForm()
            If parent Is Nothing Then Return
            If Not parent.IsMdiContainer AndAlso parent.MdiParent IsNot Nothing Then parent = parent.MdiParent
            For Each child As Form In parent.MdiChildren
                Dim f As Form = child
                Dim mi As New ToolStripMenuItem(f.Text)
                mi.Checked = f Is parent.ActiveMdiChild
                AddHandler mi.Click, Sub() f.Activate()
                v.DropDownItems.Add(mi)
            Next
            If v.DropDownItems.Count = 0 Then v.DropDownItems.Add(New ToolStripMenuItem("(none)") With {.Enabled = False})
        End Sub
    End Class

    Public Class BarOptions
        Public Property UseWholeRow As Boolean
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property DisableCustomization As Boolean
        Public Property AllowRename As Boolean
        Public Property MultiLine As Boolean
        Public Property RotateWhenVertical As Boolean = True
    End Class

    ''' <summary>A tool bar of a BarManager, shown as a ToolStrip in the dock control of its side.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class Bar
        Inherits Component
        Private mVisible As Boolean = True
        Friend Strip As ToolStrip
        Public Sub New()
            LinksPersistInfo.Changed = Sub() Build()
        End Sub
        Public Property BarName As String
        Public Property Text As String
        ''' <summary>
        ''' DockCol and DockRow are ignored; each strip just docks in build order, whereas
        ''' DevExpress uses them to place the bar within its side.
        ''' </summary>
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle
        ''' <summary>
        ''' None of these options is read in this stub; for example UseWholeRow does not stretch the
        ''' bar across its row as it does in DevExpress.
        ''' </summary>
        Public ReadOnly Property OptionsBar As New BarOptions()
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Public Property Manager As BarManager

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                If Strip IsNot Nothing Then
                    Strip.Visible = value
                    CType(Strip.Parent, BarDockControl).Fit()
                End If
            End Set
        End Property

        Friend Sub Build()
            If Manager Is Nothing OrElse Not Manager.Ready Then Return
            Dim host As BarDockControl = Manager.DockControlFor(DockStyle)
            If host Is Nothing Then Return
            If Strip Is Nothing Then
                Strip = If(Manager.StatusBar Is Me, New StatusStrip() With {.SizingGrip = False}, New ToolStrip())
                Strip.GripStyle = ToolStripGripStyle.Hidden
                Strip.Dock = If(DockStyle = BarDockStyle.Bottom, System.Windows.Forms.DockStyle.Bottom, System.Windows.Forms.DockStyle.Top)
                Strip.Tag = Me
                host.Controls.Add(Strip)
            End If
            Strip.Items.Clear()
            Dim links As New BarItemLinkCollection()
            For Each info As LinkPersistInfo In LinksPersistInfo
                links.Add(info.Item)
            Next
            links.Fill(Strip.Items, False, False)
            Strip.Visible = mVisible
            host.Fit()
        End Sub
    End Class

    ''' <summary>The strip at one side of the form that holds the bars docked there.</summary>
    Public Class BarDockControl
        Inherits Panel
        Friend Sub Fit()
            Dim size As Integer = 0
            For Each c As Control In Controls
                If TypeOf c.Tag Is Bar AndAlso CType(c.Tag, Bar).Visible Then size += c.Height
            Next
            If Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom Then Height = size Else Width = 0
        End Sub
    End Class

    Public Class BarCollection
        Inherits List(Of Bar)
        Friend Owner As BarManager
        Public Overloads Sub AddRange(ByVal bars As Bar())
            For Each b As Bar In bars
                b.Manager = Owner
                Add(b)
            Next
        End Sub
    End Class

    Public Class BarItems
        Inherits List(Of BarItem)
        Friend Owner As BarManager
        Public Overloads Sub AddRange(ByVal items As BarItem())
            For Each i As BarItem In items
                If i.Manager Is Nothing Then i.Manager = Owner
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>Owns the bars and items of a form; the bars are built at EndInit.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Friend Ready As Boolean

        Public Sub New()
            Bars.Owner = Me
            Items.Owner = Me
        End Sub
        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New BarCollection()
        Public ReadOnly Property Items As New BarItems()
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MdiMenuMergeStyle As BarMdiMenuMergeStyle

        Friend Function DockControlFor(ByVal style As BarDockStyle) As BarDockControl
            Dim want As DockStyle = If(style = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top)
            For Each c As BarDockControl In DockControls
                If c.Dock = want Then Return c
            Next
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Ready = True
            ' Dock controls added without a side take top, bottom, left and right in the order they were added.
            For i As Integer = 0 To Math.Min(DockControls.Count, 4) - 1
                If DockControls(i).Dock = DockStyle.None Then DockControls(i).Dock = {DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right}(i)
            Next
            For Each b As Bar In Bars
                b.Build()
            Next
            For Each c As BarDockControl In DockControls
                c.Fit()
            Next
            Dim f As Form = TryCast(Form, Form)
            If f IsNot Nothing Then
                f.KeyPreview = True
                AddHandler f.KeyDown, Sub(s, e) e.Handled = Items.Any(Function(i) i.TryShortcut(e.KeyData))
            End If
        End Sub
    End Class

    ''' <summary>A menu of item links, shown as the drop-down of a button.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public Property Name As String
        Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Public Property MenuDrawMode As MenuDrawMode
        Public Event Popup As EventHandler

        Friend Overridable Sub FillItems(ByVal target As ToolStripItemCollection)
            ItemLinks.Fill(target, True, False)
        End Sub

        Private Function ImageSize() As Size
            ' Only the image size follows MenuDrawMode here; in LargeImagesTextDescription mode
            ' DevExpress also draws each item's Description under its caption, which this stub
            ' never does.
            Return If(MenuDrawMode = MenuDrawMode.LargeImagesText OrElse MenuDrawMode = MenuDrawMode.LargeImagesTextDescription, New Size(32, 32), New Size(16, 16))
        End Function

        Friend Sub FillDropDown(ByVal v As ToolStripDropDownItem)
            For Each old As ToolStripItem In v.DropDownItems.Cast(Of ToolStripItem).ToArray()
                old.Dispose()
            Next
            v.DropDownItems.Clear()
            v.DropDown.ImageScalingSize = ImageSize()
            RaiseEvent Popup(Me, EventArgs.Empty)
            FillItems(v.DropDownItems)
            If v.DropDownItems.Count = 0 Then v.DropDownItems.Add(New ToolStripMenuItem("") With {.Enabled = False})
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel of controls shown as a drop-down at a screen point.</summary>
    Public Class PopupControlContainer
        Inherits Panel
        Private Host As ToolStripDropDown
        Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl

        Public Sub ShowPopup(ByVal manager As BarManager, ByVal p As Point)
            If Host Is Nothing Then
                Host = New ToolStripDropDown()
                Dim h As New ToolStripControlHost(Me)
                h.AutoSize = False
                h.Size = Size
                Host.Items.Add(h)
            End If
            Visible = True
            Host.Show(p)
        End Sub

        Public Sub HidePopup()
            If Host IsNot Nothing Then Host.Close()
        End Sub
    End Class

End Namespace
