' Stand-in for DevExpress.XtraBars.Docking (dock manager, dock panels): written from this program's calls only.
' Dock panels are WinForms panels docked to a side of the form, with their caption on top.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Left
        Right
        Fill
    End Enum

    Public Enum DockVisibility
        Visible
        Hidden
    End Enum

    ''' <summary>The client area of a dock panel.</summary>
    Public Class ControlContainer
        Inherits Panel
        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    Public Class DockPanel
        Inherits Panel
        Private mDock As DockingStyle
        Private mVisibility As DockVisibility

        Public Sub New()
            Padding = New System.Windows.Forms.Padding(0, 20, 0, 0)
        End Sub

        Public Property ID As Guid
        Public Property ImageIndex As Integer = -1
        Private mActive As DockPanel

        ''' <summary>The child shown on top when the children share the panel (Tabbed).</summary>
        Public Property ActiveChild As DockPanel
            Get
                Return mActive
            End Get
            Set(ByVal value As DockPanel)
                mActive = value
                If value IsNot Nothing Then value.BringToFront()
            End Set
        End Property
        Public Property Tabbed As Boolean

        Public Shadows Property Dock As DockingStyle
            Get
                Return mDock
            End Get
            Set(ByVal value As DockingStyle)
                mDock = value
                ' Float sets no WinForms docking here, so the panel stays inside its parent form.
                ' In DevExpress, a floating panel moves to its own floating window. This enum also
                ' lacks the Top and Bottom styles that DevExpress DockingStyle has.
                MyBase.Dock = If(value = DockingStyle.Left, DockStyle.Left, If(value = DockingStyle.Right, DockStyle.Right,
                              If(value = DockingStyle.Fill, DockStyle.Fill, DockStyle.None)))
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control Is mActive Then e.Control.BringToFront()
        End Sub

        Public Property Visibility As DockVisibility
            Get
                Return mVisibility
            End Get
            Set(ByVal value As DockVisibility)
                mVisibility = value
                Visible = value <> DockVisibility.Hidden
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.FillRectangle(SystemBrushes.ControlDark, 0, 0, Width, 19)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(4, 0, Width - 4, 19), SystemColors.ControlLightLight, TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    Public Class DockPanelCollection
        Inherits List(Of DockPanel)
        Public Overloads Sub AddRange(ByVal panels As DockPanel())
            MyBase.AddRange(panels)
        End Sub
    End Class

    ''' <summary>
    ''' This dock manager does no docking work. Form and RootPanels are only stored, and BeginInit
    ''' and EndInit are empty. The DevExpress dock manager lays out, docks and restores the panels
    ''' it owns.
    ''' </summary>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property Form As Control
        Public ReadOnly Property RootPanels As New DockPanelCollection()
        Public ReadOnly Property TopZIndexControls As New List(Of String)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
