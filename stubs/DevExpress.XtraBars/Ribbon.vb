' Stand-in for DevExpress.XtraBars.Ribbon (ribbon form, ribbon control, pages, groups, status bar, application menu):
' written from this program's calls only. The ribbon is a strip of page tabs over a ToolStrip of the selected
' page's groups; group captions are painted under their items.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    <Flags()> Public Enum RibbonItemStyles
        Large = 1
        SmallWithoutText = 4
    End Enum

    ''' <summary>
    ''' The ribbon and status bar are ordinary docked controls in this stub, whereas a DevExpress
    ''' RibbonForm draws its ribbon into the form's title bar.
    ''' </summary>
    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If Ribbon IsNot Nothing AndAlso Ribbon.Items.Any(Function(i) i.TryShortcut(keyData)) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    Public Class RibbonPageGroupEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub RibbonPageGroupEventHandler(ByVal sender As Object, ByVal e As RibbonPageGroupEventArgs)

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class RibbonPageGroup
        Inherits Component
        Private mText As String = ""
        Private mVisible As Boolean = True
        Friend Page As RibbonPage
        Public Event CaptionButtonClick As RibbonPageGroupEventHandler

        Public Sub New()
            ItemLinks.Changed = Sub() Changed()
        End Sub
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public Property Name As String
        ''' <summary>
        ''' Stored only: nothing in this stub shows key tips, unlike DevExpress, where pressing Alt
        ''' shows the KeyTip of each page and group.
        ''' </summary>
        Public Property KeyTip As String
        Public Property ShowCaptionButton As Boolean = True
        Public Property Glyph As Image
        Public Property SuperTip As DevExpress.Utils.SuperToolTip

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Page IsNot Nothing Then Page.Changed()
        End Sub

        Friend ReadOnly Property HasCaptionHandler As Boolean
            Get
                Return CaptionButtonClickEvent IsNot Nothing
            End Get
        End Property

        Friend Sub OnCaptionButton()
            RaiseEvent CaptionButtonClick(Me, New RibbonPageGroupEventArgs())
        End Sub
    End Class

    Public Class RibbonPageGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPageGroup)
        Friend Owner As RibbonPage
        Public Sub AddRange(ByVal groups As RibbonPageGroup())
            For Each g As RibbonPageGroup In groups
                Add(g)
            Next
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RibbonPageGroup)
            MyBase.InsertItem(index, item)
            item.Page = Owner
            Owner.Changed()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            Owner.Changed()
        End Sub
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class RibbonPage
        Inherits Component
        Private mText As String = ""
        Friend Ribbon As RibbonControl

        Public Sub New()
            Groups.Owner = Me
        End Sub
        Public ReadOnly Property Groups As New RibbonPageGroupCollection()
        Public Property Name As String
        Public Property KeyTip As String

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Ribbon IsNot Nothing Then Ribbon.Changed()
        End Sub
    End Class

    Public Class RibbonPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPage)
        Friend Owner As RibbonControl
        Public Sub AddRange(ByVal pages As RibbonPage())
            For Each p As RibbonPage In pages
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RibbonPage)
            MyBase.InsertItem(index, item)
            item.Ribbon = Owner
            Owner.Changed()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim p As RibbonPage = Me(index)
            MyBase.RemoveItem(index)
            If Owner.SelectedPage Is p Then Owner.SelectedPage = If(Count > 0, Me(0), Nothing)
            Owner.Changed()
        End Sub
    End Class

    Public Class RibbonQuickAccessToolbar
        Friend Sub New(ByVal owner As RibbonControl)
            ItemLinks.Changed = Sub() owner.Changed()
        End Sub
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
    End Class

    ''' <summary>Page tabs (with the application button and quick-access items) over the selected page's items.</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly Header As New ToolStrip()
        Private ReadOnly Body As New ToolStrip()
        Private ReadOnly Spans As New List(Of KeyValuePair(Of RibbonPageGroup, ToolStripItem()))
        Private mSelected As RibbonPage
        Private Dirty As Boolean = True
        Private mManager As BarManager

        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            Pages.Owner = Me
            Toolbar = New RibbonQuickAccessToolbar(Me)
            Dock = DockStyle.Top
            Height = 130
            Header.GripStyle = ToolStripGripStyle.Hidden
            Header.Dock = DockStyle.Top
            Body.GripStyle = ToolStripGripStyle.Hidden
            Body.Dock = DockStyle.Fill
            Body.AutoSize = False
            Body.ImageScalingSize = New Size(32, 32)
            Body.Padding = New System.Windows.Forms.Padding(2, 2, 2, 18)
            Controls.Add(Body)
            Controls.Add(Header)
            AddHandler Body.Paint, AddressOf PaintCaptions
        End Sub

        Public ReadOnly Property Pages As New RibbonPageCollection()
        Public ReadOnly Property Items As New BarItems()
        Public ReadOnly Property Toolbar As RibbonQuickAccessToolbar
        Public Property MaxItemId As Integer
        ''' <summary>
        ''' Stored only, as with the page and group KeyTip properties; DevExpress shows this key tip
        ''' on the application button when Alt is pressed.
        ''' </summary>
        Public Property ApplicationButtonKeyTip As String
        Public Property ApplicationCaption As String
        Public Property ApplicationButtonDropDownControl As PopupMenu

        Private mIcon As Image
        Public Property ApplicationIcon As Image
            Get
                Return mIcon
            End Get
            Set(ByVal value As Image)
                mIcon = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property Manager As BarManager
            Get
                If mManager Is Nothing Then mManager = New BarManager() With {.Form = FindForm()}
                Return mManager
            End Get
        End Property

        ''' <summary>The first page until one is chosen. Raises SelectedPageChanged only when the page really changes
        ''' once the ribbon is on screen (designer code choosing the start page raises nothing).</summary>
        Public Property SelectedPage As RibbonPage
            Get
                If mSelected Is Nothing AndAlso Pages.Count > 0 Then mSelected = Pages(0)
                Return mSelected
            End Get
            Set(ByVal value As RibbonPage)
                If value Is SelectedPage Then Return
                mSelected = value
                Changed()
                If IsHandleCreated Then RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub Changed()
            If Dirty Then Return
            Dirty = True
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf Build))
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            Build()
        End Sub

        ''' <summary>The ribbon owns its items: they are disposed with it.</summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Items.ForEach(Sub(i) i.Dispose())
            MyBase.Dispose(disposing)
        End Sub

        Private Shared Sub Clear(ByVal strip As ToolStrip)
            For Each old As ToolStripItem In strip.Items.Cast(Of ToolStripItem).ToArray()
                old.Dispose()
            Next
            strip.Items.Clear()
        End Sub

        Private Sub Build()
            If Not Dirty Then Return
            Dirty = False
            Header.SuspendLayout()
            Body.SuspendLayout()
            Clear(Header)
            Clear(Body)
            Spans.Clear()
            Dim app As New ToolStripDropDownButton(If(ApplicationCaption, If(mIcon Is Nothing, "File", "")), mIcon)
            app.ShowDropDownArrow = False
            If ApplicationButtonDropDownControl IsNot Nothing Then
                ApplicationButtonDropDownControl.FillDropDown(app)
                AddHandler app.DropDownOpening, Sub() ApplicationButtonDropDownControl.FillDropDown(app)
            End If
            Header.Items.Add(app)
            Toolbar.ItemLinks.Fill(Header.Items, False, False)
            Header.Items.Add(New ToolStripSeparator())
            For Each p As RibbonPage In Pages
                Dim page As RibbonPage = p
                Dim tab As New ToolStripButton(p.Text) With {.Checked = p Is SelectedPage}
                AddHandler tab.Click, Sub() SelectedPage = page
                Header.Items.Add(tab)
            Next
            If SelectedPage IsNot Nothing Then
                For Each g As RibbonPageGroup In mSelected.Groups
                    If Not g.Visible Then Continue For
                    If Body.Items.Count > 0 Then Body.Items.Add(New ToolStripSeparator())
                    Dim first As Integer = Body.Items.Count
                    g.ItemLinks.Fill(Body.Items, False, True)
                    If g.ShowCaptionButton AndAlso g.HasCaptionHandler Then
                        Dim grp As RibbonPageGroup = g
                        Dim more As New ToolStripButton("...") With {.ToolTipText = g.Text}
                        AddHandler more.Click, Sub() grp.OnCaptionButton()
                        Body.Items.Add(more)
                    End If
                    Dim span As New List(Of ToolStripItem)
                    For i As Integer = first To Body.Items.Count - 1
                        span.Add(Body.Items(i))
                    Next
                    Spans.Add(New KeyValuePair(Of RibbonPageGroup, ToolStripItem())(g, span.ToArray()))
                Next
            End If
            Header.ResumeLayout()
            Body.ResumeLayout()
            Body.Invalidate()
        End Sub

        ''' <summary>Writes each group's caption under the items it holds.</summary>
        Private Sub PaintCaptions(ByVal sender As Object, ByVal e As PaintEventArgs)
            For Each span As KeyValuePair(Of RibbonPageGroup, ToolStripItem()) In Spans
                Dim shown = span.Value.Where(Function(i) i.Available AndAlso i.Placement = ToolStripItemPlacement.Main).ToArray()
                If shown.Length = 0 Then Continue For
                Dim left As Integer = shown.Min(Function(i) i.Bounds.Left)
                Dim right As Integer = shown.Max(Function(i) i.Bounds.Right)
                Dim r As New Rectangle(left, Body.Height - 17, Math.Max(right - left, 40), 15)
                TextRenderer.DrawText(e.Graphics, span.Key.Text, Body.Font, r, SystemColors.GrayText,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The status strip at the bottom of a ribbon form.</summary>
    Public Class RibbonStatusBar
        Inherits StatusStrip
        Public Sub New()
            Dock = DockStyle.Bottom
            SizingGrip = False
            ItemLinks.Changed = Sub() Build()
        End Sub
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()

        Private Sub Build()
            Items.Clear()
            ItemLinks.Fill(Items, False, False)
        End Sub
    End Class

    Public Class MenuAppearanceInfo
        Public ReadOnly Property MenuBar As New DevExpress.Utils.AppearanceObject()
    End Class

    ''' <summary>The menu of the application button.</summary>
    Public Class ApplicationMenu
        Inherits PopupMenu
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        ''' <summary>
        ''' These panes are stored but never shown: the application button here lists only the
        ''' menu's item links, while a DevExpress ApplicationMenu shows its right and bottom pane
        ''' containers beside them.
        ''' </summary>
        Public Property BottomPaneControlContainer As PopupControlContainer
        Public Property RightPaneControlContainer As PopupControlContainer
        Public Property RightPaneWidth As Integer
        Public Property ShowRightPane As Boolean
        Public ReadOnly Property MenuAppearance As New MenuAppearanceInfo()
    End Class

End Namespace
