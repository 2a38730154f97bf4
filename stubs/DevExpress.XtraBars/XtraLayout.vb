' Stand-in for DevExpress.XtraLayout (layout control, groups, items, customization form, XML layouts): written from
' this program's calls only. Controls sit at their items' places (item Location inside its group, less the item
' padding and caption width); captions and group frames are painted; hidden items hide their controls.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace DevExpress.XtraLayout.Utils

    Public Structure Padding
        Public Sub New(ByVal all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(ByVal left As Integer, ByVal top As Integer, ByVal right As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Structure

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum MoveFocusDirection
        DownThenAcross
    End Enum

    Public Enum SizeConstraintsType
        Custom
    End Enum

    Public Class OptionsFocus
        ''' <summary>
        ''' The direction is stored but never read in this stub, so it has no effect on focus order,
        ''' unlike DevExpress, where it decides how focus moves between the layout's controls.
        ''' </summary>
        Public Property MoveFocusDirection As MoveFocusDirection
    End Class

    Public Class OptionsCustomizationForm
        ''' <summary>
        ''' No Load or Save button is ever built by ShowCustomizationForm here, so both options are
        ''' stored but ignored, unlike DevExpress, whose customization form shows layout load and
        ''' save buttons according to them.
        ''' </summary>
        Public Property ShowLoadButton As Boolean = True
        Public Property ShowSaveButton As Boolean = True
    End Class

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Private mText As String = ""
        Friend Hidden As Boolean
        Friend Owner As LayoutControl

        Public Property Name As String = ""
        Public Property CustomizationFormText As String
        Public Property TextVisible As Boolean = True
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As New Utils.Padding(5)
        ''' <summary>
        ''' Spacing is stored but never used by Arrange or OnPaint, unlike DevExpress, which adds it
        ''' around the item.
        ''' </summary>
        Public Property Spacing As Utils.Padding
        ''' <summary>
        ''' MinSize, MaxSize and SizeConstraintsType are only stored: Arrange sizes each control
        ''' from Size alone, with a floor of 10 pixels, and never applies these limits, unlike
        ''' DevExpress, which enforces custom size constraints.
        ''' </summary>
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property TextSize As Size
        Public Property TextToControlDistance As Integer = 5
        ''' <summary>
        ''' This appearance is never read in this stub, and captions are always painted with the
        ''' control's Font and ForeColor, unlike DevExpress, where it styles the item caption.
        ''' </summary>
        Public ReadOnly Property AppearanceItemCaption As New DevExpress.Utils.AppearanceObject()
        Public Property Parent As LayoutControlGroup

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        ''' <summary>Shown: not hidden, and every group above it shown.</summary>
        Public ReadOnly Property Visible As Boolean
            Get
                Return Not Hidden AndAlso (Parent Is Nothing OrElse Parent.Visible)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private mControl As Control

        Public Sub New()
        End Sub
        ''' <summary>An item of the layout's root group holding the control.</summary>
        Public Sub New(ByVal layout As LayoutControl, ByVal control As Control)
            Owner = layout
            layout.Root.Items.Add(Me)
            Location = New Point(0, layout.Root.ContentBottom(Me))
            Me.Control = control
        End Sub

        Public Property Control As Control
            Get
                Return mControl
            End Get
            Set(ByVal value As Control)
                mControl = value
                If Owner IsNot Nothing AndAlso value IsNot Nothing AndAlso value.Parent IsNot Owner Then Owner.Controls.Add(value)
                If Owner IsNot Nothing Then Owner.Arrange()
            End Set
        End Property
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Public Class LayoutGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)
        Friend Group As LayoutControlGroup
        Public Sub AddRange(ByVal items As BaseLayoutItem())
            For Each i As BaseLayoutItem In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseLayoutItem)
            MyBase.InsertItem(index, item)
            item.Parent = Group
            If Group.Owner IsNot Nothing Then Group.Owner.Adopt(item)
        End Sub
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public Sub New()
            Items.Group = Me
        End Sub
        Public ReadOnly Property Items As New LayoutGroupItemCollection()
        Public Property GroupBordersVisible As Boolean = True

        ''' <summary>Offset of the items' area from the group's corner: caption line and frame when shown.</summary>
        Friend Function ContentOffset() As Point
            If Parent Is Nothing AndAlso Owner IsNot Nothing AndAlso Owner.Root Is Me Then Return New Point(Padding.Left, Padding.Top)
            If Not GroupBordersVisible Then Return New Point(Padding.Left, Padding.Top)
            Return New Point(Padding.Left + 3, Padding.Top + If(TextVisible, 21, 3))
        End Function

        ''' <summary>The y just under the lowest shown item, where an item brought into view is put.</summary>
        Friend Function ContentBottom(ByVal except As BaseLayoutItem) As Integer
            Dim bottom As Integer = 0
            For Each i As BaseLayoutItem In Items
                If i IsNot except AndAlso Not i.Hidden AndAlso Not TypeOf i Is EmptySpaceItem Then bottom = Math.Max(bottom, i.Location.Y + i.Size.Height)
            Next
            Return bottom
        End Function
    End Class

    ''' <summary>Places its items' controls and keeps the hidden ones out of view.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private mRoot As LayoutControlGroup
        Private Initializing As Boolean
        Private Customizer As Form
        Private CaptionFont As Font

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            Root = New LayoutControlGroup() With {.TextVisible = False, .Name = "Root"}
        End Sub

        Public ReadOnly Property OptionsFocus As New OptionsFocus()
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm()
        ''' <summary>
        ''' The flag is stored but never read, and this stub has no right-click customization menu
        ''' at all, unlike DevExpress, which offers that menu while the flag is true.
        ''' </summary>
        Public Property AllowCustomizationMenu As Boolean = True

        Public Property Root As LayoutControlGroup
            Get
                Return mRoot
            End Get
            Set(ByVal value As LayoutControlGroup)
                mRoot = value
                Adopt(value)
                Arrange()
            End Set
        End Property

        Friend Sub Adopt(ByVal item As BaseLayoutItem)
            item.Owner = Me
            Dim ci As LayoutControlItem = TryCast(item, LayoutControlItem)
            If ci IsNot Nothing AndAlso ci.Control IsNot Nothing AndAlso ci.Control.Parent IsNot Me Then Controls.Add(ci.Control)
            Dim g As LayoutControlGroup = TryCast(item, LayoutControlGroup)
            If g IsNot Nothing Then
                For Each i As BaseLayoutItem In g.Items
                    Adopt(i)
                Next
            End If
            Arrange()
        End Sub

        ''' <summary>Every item under the root, groups first then their items, in order.</summary>
        Friend Function AllItems() As List(Of BaseLayoutItem)
            Dim list As New List(Of BaseLayoutItem)
            Dim walk As Action(Of BaseLayoutItem) = Nothing
            walk = Sub(i As BaseLayoutItem)
                       list.Add(i)
                       Dim g As LayoutControlGroup = TryCast(i, LayoutControlGroup)
                       If g IsNot Nothing Then g.Items.ToList().ForEach(walk)
                   End Sub
            If mRoot IsNot Nothing Then walk(mRoot)
            Return list
        End Function

        ''' <summary>Top-left corner of an item in this control's (unscrolled) client area.</summary>
        Private Function Origin(ByVal item As BaseLayoutItem) As Point
            If item.Parent Is Nothing Then Return item.Location
            Dim p As Point = Origin(item.Parent)
            Dim o As Point = item.Parent.ContentOffset()
            Return New Point(p.X + o.X + item.Location.X, p.Y + o.Y + item.Location.Y)
        End Function

        Private Function CaptionWidth(ByVal item As BaseLayoutItem) As Integer
            If Not item.TextVisible Then Return 0
            Dim w As Integer = If(item.TextSize.Width > 0, item.TextSize.Width, TextRenderer.MeasureText(item.Text, Font).Width)
            Return w + item.TextToControlDistance
        End Function

        ''' <summary>Puts each item's control in its cell and shows or hides it.</summary>
        Friend Sub Arrange()
            If Initializing OrElse mRoot Is Nothing Then Return
            Dim scroll As Point = AutoScrollPosition
            SuspendLayout()
            For Each item As BaseLayoutItem In AllItems()
                Dim ci As LayoutControlItem = TryCast(item, LayoutControlItem)
                If ci Is Nothing OrElse ci.Control Is Nothing Then Continue For
                Dim p As Point = Origin(ci)
                Dim cw As Integer = CaptionWidth(ci)
                ci.Control.Bounds = New Rectangle(p.X + ci.Padding.Left + cw + scroll.X, p.Y + ci.Padding.Top + scroll.Y,
                                                  Math.Max(ci.Size.Width - ci.Padding.Left - ci.Padding.Right - cw, 10),
                                                  Math.Max(ci.Size.Height - ci.Padding.Top - ci.Padding.Bottom, 10))
                ci.Control.Visible = ci.Visible
            Next
            ResumeLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mRoot Is Nothing Then Return
            e.Graphics.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each item As BaseLayoutItem In AllItems()
                If Not item.Visible OrElse item Is mRoot Then Continue For
                Dim p As Point = Origin(item)
                Dim g As LayoutControlGroup = TryCast(item, LayoutControlGroup)
                If g IsNot Nothing Then
                    If Not g.GroupBordersVisible Then Continue For
                    Dim h As Integer = Math.Max(g.Size.Height, g.ContentOffset().Y + g.ContentBottom(Nothing) + 3)
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, p.X + 1, p.Y + 1, g.Size.Width - 3, h - 3)
                    If g.TextVisible Then
                        e.Graphics.FillRectangle(SystemBrushes.Control, p.X + 2, p.Y + 2, g.Size.Width - 4, 17)
                        If CaptionFont Is Nothing Then CaptionFont = New Font(Font, FontStyle.Bold)
                        TextRenderer.DrawText(e.Graphics, g.Text, CaptionFont, New Rectangle(p.X + 5, p.Y + 2, g.Size.Width - 8, 17), ForeColor, TextFormatFlags.VerticalCenter)
                    End If
                ElseIf TypeOf item Is LayoutControlItem AndAlso item.TextVisible Then
                    Dim r As New Rectangle(p.X + item.Padding.Left, p.Y + item.Padding.Top, CaptionWidth(item), item.Size.Height - item.Padding.Top - item.Padding.Bottom)
                    TextRenderer.DrawText(e.Graphics, item.Text, Font, r, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
            Next
        End Sub

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        Public Sub HideItem(ByVal item As BaseLayoutItem)
            item.Hidden = True
            Arrange()
        End Sub

        ''' <summary>Shows a hidden item at its own place when that is free, else under the last shown item of its group.</summary>
        Public Sub ShowItem(ByVal item As BaseLayoutItem)
            If Not item.Hidden Then Return
            Dim r As New Rectangle(item.Location, item.Size)
            If item.Parent IsNot Nothing AndAlso item.Parent.Items.Any(Function(i) i IsNot item AndAlso Not i.Hidden AndAlso Not TypeOf i Is EmptySpaceItem AndAlso r.IntersectsWith(New Rectangle(i.Location, i.Size))) Then
                item.Location = New Point(0, item.Parent.ContentBottom(item))
            End If
            item.Hidden = False
            Arrange()
        End Sub

        ''' <summary>A small window listing the hidden and shown items, with buttons moving them between the lists.</summary>
        Public Sub ShowCustomizationForm()
            If Customizer IsNot Nothing AndAlso Not Customizer.IsDisposed Then
                Customizer.Activate()
                Return
            End If
            Dim hiddenList As New ListBox() With {.Dock = DockStyle.Fill, .DisplayMember = "Text"}
            Dim shownList As New ListBox() With {.Dock = DockStyle.Fill, .DisplayMember = "Text"}
            Dim fill As Action = Sub()
                                     hiddenList.Items.Clear()
                                     shownList.Items.Clear()
                                     For Each i As BaseLayoutItem In AllItems()
                                         If TypeOf i Is LayoutControlItem AndAlso i.ShowInCustomizationForm Then
                                             If i.Hidden Then hiddenList.Items.Add(i) Else shownList.Items.Add(i)
                                         End If
                                     Next
                                 End Sub
            Dim showButton As New Button() With {.Text = "Show >>", .Dock = DockStyle.Top}
            Dim hideButton As New Button() With {.Text = "<< Hide", .Dock = DockStyle.Top}
            AddHandler showButton.Click, Sub()
                                             For Each i As BaseLayoutItem In hiddenList.SelectedItems.Cast(Of BaseLayoutItem).ToArray()
                                                 ShowItem(i)
                                             Next
                                             fill()
                                         End Sub
            AddHandler hideButton.Click, Sub()
                                             For Each i As BaseLayoutItem In shownList.SelectedItems.Cast(Of BaseLayoutItem).ToArray()
                                                 HideItem(i)
                                             Next
                                             fill()
                                         End Sub
            hiddenList.SelectionMode = SelectionMode.MultiExtended
            shownList.SelectionMode = SelectionMode.MultiExtended
            Dim table As New TableLayoutPanel() With {.Dock = DockStyle.Fill, .ColumnCount = 3, .RowCount = 2}
            table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            table.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 90))
            table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            table.RowStyles.Add(New RowStyle(SizeType.Absolute, 20))
            table.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
            table.Controls.Add(New Label() With {.Text = "Hidden Items", .Dock = DockStyle.Fill}, 0, 0)
            table.Controls.Add(New Label() With {.Text = "Shown Items", .Dock = DockStyle.Fill}, 2, 0)
            table.Controls.Add(hiddenList, 0, 1)
            Dim buttons As New Panel() With {.Dock = DockStyle.Fill}
            buttons.Controls.Add(hideButton)
            buttons.Controls.Add(showButton)
            table.Controls.Add(buttons, 1, 1)
            table.Controls.Add(shownList, 2, 1)
            fill()
            Customizer = New Form() With {.Text = "Customization", .Size = New Size(460, 360), .StartPosition = FormStartPosition.CenterScreen, .ShowInTaskbar = False}
            Customizer.Controls.Add(table)
            Customizer.Show(FindForm())
        End Sub

        ''' <summary>Writes every item's name, group, shown state, place and size, in order.</summary>
        Public Sub SaveLayoutToXml(ByVal path As String)
            Dim doc As New XElement("Layout")
            For Each i As BaseLayoutItem In AllItems()
                doc.Add(New XElement("Item", New XAttribute("Name", If(i.Name, "")), New XAttribute("Group", If(i.Parent Is Nothing, "", If(i.Parent.Name, ""))),
                                     New XAttribute("Visible", Not i.Hidden), New XAttribute("X", i.Location.X), New XAttribute("Y", i.Location.Y),
                                     New XAttribute("Width", i.Size.Width), New XAttribute("Height", i.Size.Height)))
            Next
            doc.Save(path)
        End Sub

        ''' <summary>Applies a saved layout to the items of the same names; a missing file throws FileNotFoundException.</summary>
        Public Sub RestoreLayoutFromXml(ByVal path As String)
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("Layout file not found.", path)
            Dim byName As New Dictionary(Of String, BaseLayoutItem)
            For Each i As BaseLayoutItem In AllItems()
                If Not String.IsNullOrEmpty(i.Name) Then byName(i.Name) = i
            Next
            Initializing = True
            Try
                For Each x As XElement In XElement.Load(path).Elements("Item")
                    Dim item As BaseLayoutItem = Nothing
                    If Not byName.TryGetValue(CStr(x.Attribute("Name")), item) Then Continue For
                    item.Hidden = Not CBool(x.Attribute("Visible"))
                    item.Location = New Point(CInt(x.Attribute("X")), CInt(x.Attribute("Y")))
                    item.Size = New Size(CInt(x.Attribute("Width")), CInt(x.Attribute("Height")))
                    Dim group As BaseLayoutItem = Nothing
                    If item.Parent IsNot Nothing AndAlso byName.TryGetValue(CStr(x.Attribute("Group")), group) AndAlso TypeOf group Is LayoutControlGroup Then
                        item.Parent.Items.Remove(item)
                        CType(group, LayoutControlGroup).Items.Add(item)
                    End If
                Next
            Finally
                Initializing = False
            End Try
            Arrange()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            Adopt(mRoot)
        End Sub
    End Class

End Namespace
