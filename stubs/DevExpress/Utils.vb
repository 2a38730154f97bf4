' Stand-in for the DevExpress utility namespaces (DevExpress.Utils, .Utils.Drawing, DevExpress.Data):
' appearances, formats, tool tips, image list resources and the shared enums, as this program uses them.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Bottom
    End Enum
    Public Enum WordWrap
        Wrap
        NoWrap
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
    End Enum
    Public Enum Locations
        Top
    End Enum
    Public Enum ToolTipIconType
        None
        Information
    End Enum

    ''' <summary>Format of a value for display or edit: FormatString applied to numbers and dates.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim f = TryCast(value, IFormattable)
            If f IsNot Nothing AndAlso FormatType <> FormatType.None AndAlso FormatString <> "" Then
                If FormatString.Contains("{") Then Return String.Format(FormatString, value)
                Try
                    Return f.ToString(FormatString, Nothing)
                Catch ex As FormatException
                    ' A format that does not fit the value's type ("d" on a decimal) shows the value as it is.
                End Try
            End If
            Return value.ToString()
        End Function
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    ''' <summary>Colours, font and text layout of an element; controls read these when they paint.</summary>
    Public Class AppearanceObject
        Public Shared ReadOnly Property DefaultFont As Font
            Get
                Return Control.DefaultFont
            End Get
        End Property
        Private fOptions As New AppearanceOptions
        Private fTextOptions As New TextOptions
        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return fOptions
            End Get
        End Property
        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return fTextOptions
            End Get
        End Property
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property Image As Image
        Public Property HAlignment As HorzAlignment
            Get
                Return TextOptions.HAlignment
            End Get
            Set(value As HorzAlignment)
                TextOptions.HAlignment = value
            End Set
        End Property
        Public Function Clone() As AppearanceObject
            Dim a = DirectCast(MemberwiseClone(), AppearanceObject)
            a.fOptions = New AppearanceOptions With {.UseBackColor = Options.UseBackColor, .UseForeColor = Options.UseForeColor, .UseFont = Options.UseFont,
                .UseTextOptions = Options.UseTextOptions, .UseImage = Options.UseImage}
            a.fTextOptions = New TextOptions With {.HAlignment = TextOptions.HAlignment, .VAlignment = TextOptions.VAlignment, .WordWrap = TextOptions.WordWrap}
            Return a
        End Function
        Public Function GetForeBrush(cache As Drawing.GraphicsCache) As Brush
            Return New SolidBrush(If(ForeColor = Color.Empty, SystemColors.ControlText, ForeColor))
        End Function
        ''' <summary>Draws text in the bounds with this appearance's font, colour and alignment.</summary>
        Public Sub DrawString(cache As Drawing.GraphicsCache, text As String, bounds As Rectangle)
            Using f As New StringFormat, b = GetForeBrush(cache)
                f.Alignment = If(TextOptions.HAlignment = HorzAlignment.Center, StringAlignment.Center, If(TextOptions.HAlignment = HorzAlignment.Far, StringAlignment.Far, StringAlignment.Near))
                f.LineAlignment = If(TextOptions.VAlignment = VertAlignment.Top, StringAlignment.Near, If(TextOptions.VAlignment = VertAlignment.Bottom, StringAlignment.Far, StringAlignment.Center))
                If TextOptions.WordWrap = WordWrap.NoWrap Then f.FormatFlags = StringFormatFlags.NoWrap
                cache.Graphics.DrawString(text, If(Font, DefaultFont), b, bounds, f)
            End Using
        End Sub
        ''' <summary>Copies the set colours and font onto a WinForms control.</summary>
        Public Sub ApplyTo(c As Control)
            ' A see-through colour is kept only by controls that support it.
            If BackColor <> Color.Empty Then
                Try
                    c.BackColor = BackColor
                Catch ex As ArgumentException
                End Try
            End If
            If ForeColor <> Color.Empty Then c.ForeColor = ForeColor
            If Font IsNot Nothing Then c.Font = Font
        End Sub
    End Class

    Public Class ToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class
    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    ''' <summary>A tool tip made of a title and text items.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipItem)
        Public Property FixedTooltipWidth As Boolean
        Public Property MaxWidth As Integer
        Public Overrides Function ToString() As String
            Return String.Join(vbCrLf, Items.Select(Function(i) i.Text))
        End Function
    End Class

    Public Class ToolTipControllerShowEventArgs
        Inherits EventArgs
        Public Property ToolTip As String
        Public Property Title As String
        Public Property IconType As ToolTipIconType
    End Class
    Public Delegate Sub ToolTipControllerBeforeShowEventHandler(sender As Object, e As ToolTipControllerShowEventArgs)

    ''' <summary>Shows hints for controls; BeforeShow lets the owner change title and text first.</summary>
    Public Class ToolTipController
        Inherits Component
        Private ReadOnly fTip As New ToolTip
        Private fLast As Control
        Public Event BeforeShow As ToolTipControllerBeforeShowEventHandler
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        ''' <summary>The object the current hint is about (set by the control asking for the hint).</summary>
        Public Property ActiveObject As Object
        Public Property Rounded As Boolean
        Public Property RoundRadius As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ShowBeak As Boolean
        Public Sub SetSuperTip(c As Control, tip As SuperToolTip)
            fTip.SetToolTip(c, If(tip Is Nothing, Nothing, tip.ToString()))
        End Sub
        ''' <summary>Raises BeforeShow for the hint of an object and shows the resulting text at a point of the control.</summary>
        Public Sub ShowHint(text As String, activeObject As Object, c As Control, location As Point)
            Me.ActiveObject = activeObject
            Dim e As New ToolTipControllerShowEventArgs With {.ToolTip = text, .Title = ""}
            RaiseEvent BeforeShow(Me, e)
            If String.IsNullOrEmpty(e.ToolTip) Then Return
            fTip.ToolTipTitle = e.Title
            fLast = c
            fTip.Show(e.ToolTip, c, location.X + 12, location.Y + 12, 5000)
        End Sub
        Public Sub HideHint()
            If fLast IsNot Nothing Then fTip.Hide(fLast)
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then fTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Image list data kept in resources (the stand-in keeps an ImageList stream or nothing).</summary>
    Public Class ImageCollectionStreamer
        Public Property Images As New List(Of Image)
        ''' <summary>Reads the images of a resource stream when it holds a plain picture; other data gives none.</summary>
        Public Sub New(stream As IO.Stream)
            Try
                Images.Add(Image.FromStream(stream))
            Catch ex As ArgumentException
            End Try
        End Sub
    End Class

    Public NotInheritable Class ControlUtils
        ''' <summary>True for fonts whose glyphs are symbols rather than letters.</summary>
        Public Shared Function IsSymbolFont(font As Font) As Boolean
            If font Is Nothing Then Return False
            Dim n = font.FontFamily.Name.ToLowerInvariant()
            Return n.Contains("symbol") OrElse n.Contains("dings") OrElse n.Contains("webdings")
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing

    ''' <summary>Wraps a Graphics for painters.</summary>
    Public Class GraphicsCache
        Implements IDisposable
        Public ReadOnly Property Graphics As Graphics
        Public Sub New(g As Graphics)
            Graphics = g
        End Sub
        Public Sub FillRectangle(brush As Brush, r As Rectangle)
            Graphics.FillRectangle(brush, r)
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>What a painter draws: a cache and a bounds rectangle.</summary>
    Public Class ObjectInfoArgs
        Public Property Cache As GraphicsCache
        Public Property Bounds As Rectangle
        Public Sub New(cache As GraphicsCache)
            Me.Cache = cache
        End Sub
    End Class
    Public Class StyleObjectInfoArgs
        Inherits ObjectInfoArgs
        Public Sub New(cache As GraphicsCache)
            MyBase.New(cache)
        End Sub
    End Class

    ''' <summary>Draws an element in the colours of a look and feel.</summary>
    Public Class ObjectPainter
        Public Property BackColor As Color = SystemColors.Control
        Public Property BorderColor As Color = SystemColors.ControlDark
        Public Overridable Sub DrawObject(e As ObjectInfoArgs)
            Dim g = e.Cache.Graphics
            Using b As New Drawing2D.LinearGradientBrush(If(e.Bounds.Width > 0 AndAlso e.Bounds.Height > 0, e.Bounds, New Rectangle(0, 0, 1, 1)),
                                                         ControlPaint.Light(BackColor), BackColor, Drawing2D.LinearGradientMode.Vertical)
                g.FillRectangle(b, e.Bounds)
            End Using
            Using p As New Pen(BorderColor)
                g.DrawRectangle(p, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)
            End Using
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data

    ''' <summary>Display names of a data source and its members for designers.</summary>
    Public Interface IDataDictionary
        Function GetDataSourceDisplayName() As String
        Function GetObjectDisplayName(dataMember As String) As String
    End Interface

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryItemType
        Sum
        None
    End Enum

End Namespace
