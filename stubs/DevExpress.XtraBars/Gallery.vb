' Stand-in for the DevExpress ribbon galleries (RibbonGalleryBarItem, GalleryDropDown, galleries, items, groups and
' their event args): written from this program's calls only. An in-ribbon gallery shows its first items as image
' buttons plus a drop-down menu of all items; custom-draw handlers paint the item images.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon.ViewInfo

Namespace DevExpress.XtraBars.Ribbon

    Public Class GalleryItem
        Public Sub New()
        End Sub
        Public Property Caption As String = ""
        Public Property Description As String
        Public Property Hint As String
        Public Property Image As Image
        Public Property HoverImage As Image
        Public Property Tag As Object
        Public Property Checked As Boolean

        Friend Function Copy() As GalleryItem
            Return CType(MemberwiseClone(), GalleryItem)
        End Function
    End Class

    Public Class GalleryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GalleryItem)
    End Class

    Public Class GalleryItemGroup
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Items As New GalleryItemCollection()
    End Class

    Public Class GalleryItemGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of GalleryItemGroup)
        Public Sub AddRange(ByVal groups As GalleryItemGroup())
            For Each g As GalleryItemGroup In groups
                Add(g)
            Next
        End Sub
    End Class

    Public Class GalleryItemEventArgs
        Inherits EventArgs
        Public Sub New(ByVal item As GalleryItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As GalleryItem
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits GalleryItemEventArgs
        Public Sub New(ByVal item As GalleryItem)
            MyBase.New(item)
        End Sub
    End Class

    Public Class GalleryItemCustomDrawEventArgs
        Inherits GalleryItemEventArgs
        Public Sub New(ByVal cache As DevExpress.Utils.Drawing.GraphicsCache, ByVal item As GalleryItem, ByVal bounds As Rectangle, ByVal info As GalleryItemViewInfo)
            MyBase.New(item)
            Me.Cache = cache
            Me.Bounds = bounds
            ItemInfo = info
        End Sub
        Public ReadOnly Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property ItemInfo As Object
        Public Property Handled As Boolean
    End Class

    Public Class InplaceGalleryEventArgs
        Inherits EventArgs
        Public Sub New(ByVal popup As InDropDownGallery)
            PopupGallery = popup
        End Sub
        Public ReadOnly Property PopupGallery As InDropDownGallery
    End Class

    Public Delegate Sub GalleryItemClickEventHandler(ByVal sender As Object, ByVal e As GalleryItemClickEventArgs)
    Public Delegate Sub GalleryItemCustomDrawEventHandler(ByVal sender As Object, ByVal e As GalleryItemCustomDrawEventArgs)
    Public Delegate Sub InplaceGalleryEventHandler(ByVal sender As Object, ByVal e As InplaceGalleryEventArgs)

    ''' <summary>A popup menu that also lists a gallery's items.</summary>
    Public Class GalleryDropDown
        Inherits PopupMenu
        Public Event GalleryItemClick As GalleryItemClickEventHandler
        Public Event GalleryCustomDrawItemImage As GalleryItemCustomDrawEventHandler
        Public Event GalleryCustomDrawItemText As GalleryItemCustomDrawEventHandler

        Public Sub New()
            AddHandler Gallery.ItemClick, Sub(s, e) RaiseEvent GalleryItemClick(Me, e)
            AddHandler Gallery.CustomDrawItemImage, Sub(s, e) RaiseEvent GalleryCustomDrawItemImage(Me, e)
            AddHandler Gallery.CustomDrawItemText, Sub(s, e) RaiseEvent GalleryCustomDrawItemText(Me, e)
        End Sub
        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property Gallery As New InDropDownGallery()

        ''' <summary>
        ''' BeginUpdate and EndUpdate do nothing in this stub. In DevExpress they hold back the
        ''' popup's layout and repaint until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub

        Friend Overrides Sub FillItems(ByVal target As ToolStripItemCollection)
            MyBase.FillItems(target)
            Gallery.FillMenu(target)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon.ViewInfo

    Public Class GalleryPaintAppearance
        Public ReadOnly Property ItemCaption As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ItemDescription As New DevExpress.Utils.AppearanceObject()
    End Class

    ''' <summary>Where a gallery item's caption and description are drawn, handed to custom-draw handlers.</summary>
    Public Class GalleryItemViewInfo
        Public Property CaptionBounds As Rectangle
        Public Property DescriptionBounds As Rectangle
        Public ReadOnly Property PaintAppearance As New GalleryPaintAppearance()
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Class BaseGallery
        Public ReadOnly Property Groups As New GalleryItemGroupCollection()
        Public Property ImageSize As Size = New Size(32, 32)
        Public Property HoverImageSize As Size = New Size(64, 64)
        ''' <summary>
        ''' ColumnCount only limits how many image buttons CreateView shows in the ribbon. Every
        ''' drop-down here is a single-column menu. A DevExpress drop-down gallery lays its items
        ''' out in ColumnCount columns.
        ''' </summary>
        Public Property ColumnCount As Integer = 4
        Public Property RowCount As Integer = 2
        Public Property ItemImageLocation As DevExpress.Utils.Locations
        ''' <summary>
        ''' AllowHoverImages, HoverImageSize, FixedHoverImageSize, ItemImageLocation, ShowItemText
        ''' and AllowFilter are stored but never read in this stub. No hover images, image placement
        ''' or group filter menu ever appear, unlike the DevExpress gallery, which honours these
        ''' settings.
        ''' </summary>
        Public Property AllowHoverImages As Boolean
        Public Property FixedHoverImageSize As Boolean = True
        Public Property ShowItemText As Boolean
        Public Property ShowGroupCaption As Boolean
        Public Property AllowFilter As Boolean

        Friend Event ItemClick As GalleryItemClickEventHandler
        Friend Event CustomDrawItemImage As GalleryItemCustomDrawEventHandler
        Friend Event CustomDrawItemText As GalleryItemCustomDrawEventHandler

        ''' <summary>Copies the groups (all shown) and items (as new item objects) of another gallery.</summary>
        Public Sub CreateFrom(ByVal source As BaseGallery)
            Groups.Clear()
            For Each g As GalleryItemGroup In source.Groups
                Dim ng As New GalleryItemGroup() With {.Caption = g.Caption}
                For Each i As GalleryItem In g.Items
                    ng.Items.Add(i.Copy())
                Next
                Groups.Add(ng)
            Next
            ImageSize = source.ImageSize
            ColumnCount = source.ColumnCount
        End Sub

        ''' <summary>
        ''' This MakeVisible is empty. The DevExpress gallery scrolls so the given item comes into
        ''' view.
        ''' </summary>
        Public Sub MakeVisible(ByVal item As GalleryItem)
        End Sub

        Friend Sub Click(ByVal item As GalleryItem)
            RaiseEvent ItemClick(Me, New GalleryItemClickEventArgs(item))
        End Sub

        ''' <summary>The item's image at the gallery's image size, painted by the custom-draw handler when there is one.</summary>
        Friend Function ItemImage(ByVal item As GalleryItem) As Image
            Dim w As Integer = Math.Max(ImageSize.Width, 8), h As Integer = Math.Max(ImageSize.Height, 8)
            If item.Image IsNot Nothing AndAlso CustomDrawItemImageEvent Is Nothing AndAlso item.Image.Size = New Size(w, h) Then Return item.Image
            Dim bmp As New Bitmap(w, h)
            Using g As Graphics = Graphics.FromImage(bmp)
                Dim e As New GalleryItemCustomDrawEventArgs(New DevExpress.Utils.Drawing.GraphicsCache(g), item, New Rectangle(0, 0, w, h), New GalleryItemViewInfo())
                RaiseEvent CustomDrawItemImage(Me, e)
                If Not e.Handled AndAlso item.Image IsNot Nothing Then g.DrawImage(item.Image, 0, 0, w, h)
            End Using
            Return bmp
        End Function

        ''' <summary>The caption painted by the custom-draw handler, or Nothing when none is wired.</summary>
        Friend Function TextImage(ByVal item As GalleryItem) As Image
            If CustomDrawItemTextEvent Is Nothing Then Return Nothing
            Dim bmp As New Bitmap(200, 34)
            Using g As Graphics = Graphics.FromImage(bmp)
                Dim info As New GalleryItemViewInfo() With {.CaptionBounds = New Rectangle(0, 0, 200, 18), .DescriptionBounds = New Rectangle(0, 18, 200, 16)}
                Dim e As New GalleryItemCustomDrawEventArgs(New DevExpress.Utils.Drawing.GraphicsCache(g), item, New Rectangle(0, 0, 200, 34), info)
                RaiseEvent CustomDrawItemText(Me, e)
                If Not e.Handled Then Return Nothing
            End Using
            Return bmp
        End Function

        ''' <summary>Adds one menu entry per visible item, with a caption line per group.</summary>
        Friend Sub FillMenu(ByVal target As ToolStripItemCollection)
            For Each g As GalleryItemGroup In Groups
                If Not g.Visible Then Continue For
                If target.Count > 0 Then target.Add(New ToolStripSeparator())
                If ShowGroupCaption OrElse Groups.Count > 1 Then target.Add(New ToolStripLabel(g.Caption) With {.Font = New Font(SystemFonts.MenuFont, FontStyle.Bold)})
                For Each i As GalleryItem In g.Items
                    Dim item As GalleryItem = i
                    Dim mi As New ToolStripMenuItem(i.Caption, ItemImage(i)) With {.Checked = i.Checked, .ToolTipText = i.Hint}
                    Dim drawn As Image = TextImage(i)
                    If drawn IsNot Nothing Then
                        mi.Text = ""
                        mi.Image = drawn
                        mi.ImageScaling = ToolStripItemImageScaling.None
                    End If
                    AddHandler mi.Click, Sub() Click(item)
                    target.Add(mi)
                Next
            Next
        End Sub
    End Class

    Public Class InRibbonGallery
        Inherits BaseGallery
    End Class

    Public Class InDropDownGallery
        Inherits BaseGallery
    End Class

End Namespace

Namespace DevExpress.XtraBars

    ''' <summary>A gallery inside a ribbon group: its first ColumnCount columns of items as image buttons and a drop-down of them all.</summary>
    Public Class RibbonGalleryBarItem
        Inherits BarItem
        Public Event GalleryItemClick As GalleryItemClickEventHandler
        Public Event GalleryInitDropDownGallery As InplaceGalleryEventHandler
        Public Event GalleryCustomDrawItemImage As GalleryItemCustomDrawEventHandler

        Public Sub New()
            AddHandler Gallery.ItemClick, Sub(s, e) RaiseEvent GalleryItemClick(Me, e)
            AddHandler Gallery.CustomDrawItemImage, Sub(s, e) RaiseEvent GalleryCustomDrawItemImage(Me, e)
        End Sub
        Public ReadOnly Property Gallery As New InRibbonGallery()

        ''' <summary>
        ''' This MakeVisible is empty, unlike DevExpress, where it scrolls the in-ribbon gallery so
        ''' the given item is shown.
        ''' </summary>
        Public Sub MakeVisible(ByVal item As GalleryItem)
        End Sub

        ''' <summary>The gallery the drop-down shows: a copy the GalleryInitDropDownGallery handlers set up, else the gallery itself.</summary>
        Private Function DropDownGallery() As BaseGallery
            If GalleryInitDropDownGalleryEvent Is Nothing Then Return Gallery
            Dim popup As New InDropDownGallery()
            popup.CreateFrom(Gallery)
            RaiseEvent GalleryInitDropDownGallery(Me, New InplaceGalleryEventArgs(popup))
            AddHandler popup.ItemClick, Sub(s, e) RaiseEvent GalleryItemClick(Me, e)
            Return popup
        End Function

        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal inMenu As Boolean, ByVal large As Boolean) As ToolStripItem
            If inMenu Then
                Dim drop As New ToolStripMenuItem()
                drop.DropDown.ImageScalingSize = New Size(32, 32)
                drop.DropDownItems.Add("")
                AddHandler drop.DropDownOpening, Sub()
                                                     drop.DropDownItems.Clear()
                                                     DropDownGallery().FillMenu(drop.DropDownItems)
                                                 End Sub
                Return Track(drop, True, False)
            End If
            Dim panel As New FlowLayoutPanel() With {.AutoScroll = True, .BackColor = SystemColors.Window, .Dock = DockStyle.Fill}
            Dim w As Integer = Math.Max(Gallery.ImageSize.Width, 16) + 6, h As Integer = Math.Max(Gallery.ImageSize.Height, 16) + 6
            Dim shown As Integer = 0
            Dim rows As Integer = Math.Max(1, 74 \ (h + 2))
            For Each g As GalleryItemGroup In Gallery.Groups
                If Not g.Visible Then Continue For
                For Each i As GalleryItem In g.Items
                    If shown = Gallery.ColumnCount * rows Then Exit For
                    Dim item As GalleryItem = i
                    Dim b As New Button() With {.Size = New Size(w, h), .Image = Gallery.ItemImage(i), .FlatStyle = FlatStyle.Flat, .Margin = New System.Windows.Forms.Padding(1)}
                    b.FlatAppearance.BorderSize = 0
                    AddHandler b.Click, Sub() Gallery.Click(item)
                    panel.Controls.Add(b)
                    shown += 1
                Next
            Next
            Dim cols As Integer = Math.Max(1, CInt(Math.Ceiling(shown / rows)))
            Dim arrow As New Button() With {.Text = "v", .Dock = DockStyle.Right, .Width = 18, .FlatStyle = FlatStyle.Flat}
            AddHandler arrow.Click, Sub()
                                        Dim menu As New ContextMenuStrip() With {.ImageScalingSize = New Size(32, 32)}
                                        DropDownGallery().FillMenu(menu.Items)
                                        menu.Show(arrow, New Point(0, arrow.Height))
                                    End Sub
            Dim outer As New Panel() With {.Size = New Size(cols * (w + 2) + 24, 76)}
            outer.MinimumSize = outer.Size
            outer.Controls.Add(panel)
            outer.Controls.Add(arrow)
            Return New ToolStripControlHost(outer) With {.AutoSize = False, .Size = outer.Size, .ToolTipText = Caption}
        End Function
    End Class

End Namespace
