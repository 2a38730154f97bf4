' Stand-in for DevExpress look and feel and skins (DevExpress.LookAndFeel, .Skins, .UserSkins): a skin is a
' named colour scheme; the default look and feel keeps the chosen name and tints open forms.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Skins
Imports DevExpress.Utils.Drawing

Namespace DevExpress.Skins

    ''' <summary>A registered skin: its name and base colour.</summary>
    Public Class SkinContainer
        Public ReadOnly Property SkinName As String
        Public ReadOnly Property BaseColor As Color
        Public Sub New(name As String, baseColor As Color)
            SkinName = name
            Me.BaseColor = baseColor
        End Sub
    End Class

    ''' <summary>Keeps the registered skins.</summary>
    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager
        Public Shared Property AllowFormSkins As Boolean
        Public ReadOnly Property Skins As New List(Of SkinContainer)
        Public Sub New()
            RegisterSkins({"Sand", "Mint", "Black", "Blue"}, {Color.Tan, Color.MediumAquamarine, Color.DimGray, Color.SteelBlue})
        End Sub
        Friend Sub RegisterSkins(names As String(), colors As Color())
            For i = 0 To names.Length - 1
                If GetSkin(names(i)) Is Nothing Then Skins.Add(New SkinContainer(names(i), colors(i)))
            Next
        End Sub
        Public Function GetSkin(name As String) As SkinContainer
            Return Skins.FirstOrDefault(Function(s) s.SkinName = name)
        End Function
        Public Shared Sub EnableFormSkins()
            AllowFormSkins = True
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins
    ''' <summary>Registers the office-style skins.</summary>
    Public NotInheritable Class OfficeSkins
        Public Shared Sub Register()
            SkinManager.Default.RegisterSkins({"Office 2007 Blue", "Office 2007 Black", "Office 2007 Silver"},
                                              {Color.LightSkyBlue, Color.FromArgb(83, 83, 83), Color.Silver})
        End Sub
    End Class
    ''' <summary>Registers the extra skins.</summary>
    Public NotInheritable Class BonusSkins
        Public Shared Sub Register()
            SkinManager.Default.RegisterSkins({"Forest", "Sky", "Dusk"}, {Color.DarkSeaGreen, Color.LightBlue, Color.SlateGray})
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>Painters in the colours of one skin (used to draw skin previews).</summary>
    Public Class LookAndFeelPainters
        Public ReadOnly Property GroupPanel As New ObjectPainter
        Public ReadOnly Property Border As New BorderPainter
        Public ReadOnly Property Button As New ObjectPainter
        Friend Sub New(c As Color)
            GroupPanel.BackColor = ControlPaint.LightLight(c)
            Border.BorderColor = ControlPaint.Dark(c)
            Button.BackColor = c
            Button.BorderColor = ControlPaint.DarkDark(c)
        End Sub
    End Class
    Public Class BorderPainter
        Inherits ObjectPainter
        Public Overrides Sub DrawObject(e As ObjectInfoArgs)
            Using p As New Pen(BorderColor)
                e.Cache.Graphics.DrawRectangle(p, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)
            End Using
        End Sub
    End Class

    ''' <summary>Look and feel of a control, or the application default when UseDefaultLookAndFeel.</summary>
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel With {.UseDefaultLookAndFeel = False, .fSkin = "Blue"}
        Private fSkin As String
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property SkinName As String
            Get
                Return If(UseDefaultLookAndFeel AndAlso Me IsNot [Default], [Default].SkinName, fSkin)
            End Get
            Set(value As String)
                SetSkinStyle(value)
            End Set
        End Property
        Public Sub SetSkinStyle(name As String)
            fSkin = name
            UseDefaultLookAndFeel = False
            If Me Is [Default] Then LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        End Sub
        ''' <summary>The skin's base colour (a neutral grey for unknown names).</summary>
        Public ReadOnly Property SkinColor As Color
            Get
                Dim s = SkinManager.Default.GetSkin(SkinName)
                Return If(s Is Nothing, SystemColors.Control, s.BaseColor)
            End Get
        End Property
        Public ReadOnly Property Painter As LookAndFeelPainters
            Get
                Return New LookAndFeelPainters(SkinColor)
            End Get
        End Property
    End Class

    ''' <summary>Component that holds the application's default look and feel.</summary>
    Public Class DefaultLookAndFeel
        Inherits Component
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

    Public NotInheritable Class LookAndFeelHelper
        Private Shared fTints As New List(Of Color)
        ''' <summary>A light tint of the skin colour for form backgrounds.</summary>
        Public Shared Function FormColor(lf As UserLookAndFeel) As Color
            Dim c = lf.SkinColor
            Dim t = Color.FromArgb((c.R + 3 * 240) \ 4, (c.G + 3 * 240) \ 4, (c.B + 3 * 240) \ 4)
            If Not fTints.Contains(t) Then fTints.Add(t)
            Return t
        End Function
        ''' <summary>Tints a form in its skin's colour when skins are on and it has no colour of its own.</summary>
        Public Shared Sub ApplySkin(f As Form, lf As UserLookAndFeel)
            If SkinManager.AllowFormSkins AndAlso (f.BackColor = SystemColors.Control OrElse fTints.Contains(f.BackColor)) Then f.BackColor = FormColor(lf)
        End Sub
        ''' <summary>Repaints the open forms that follow the default look and feel in the default skin's colour.</summary>
        Public Shared Sub ForceDefaultLookAndFeelChanged()
            For Each f As Form In Application.OpenForms
                Dim x = TryCast(f, XtraEditors.XtraForm)
                If x Is Nothing OrElse x.LookAndFeel.UseDefaultLookAndFeel Then ApplySkin(f, UserLookAndFeel.Default)
            Next
        End Sub
    End Class

End Namespace
