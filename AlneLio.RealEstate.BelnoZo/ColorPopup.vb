Imports DevExpress.XtraBars

''' <summary>
''' Colour palette placed in a form's popup container. A click on a colour sets ResultColor and
''' calls OnEnterColor, which the form-specific popups override to apply the colour.
''' </summary>
Public Class ColorPopup

#Region "Class Member Declarations"
    Protected container As PopupControlContainer
    Private _ResultColor As Color = Color.Black

    Private Shared ReadOnly Palette() As Color = { _
        Color.Black, Color.DimGray, Color.Gray, Color.DarkGray, Color.Silver, Color.LightGray, Color.Gainsboro, Color.White, _
        Color.Maroon, Color.DarkRed, Color.Red, Color.Tomato, Color.OrangeRed, Color.DarkOrange, Color.Orange, Color.Gold, _
        Color.Olive, Color.DarkGreen, Color.Green, Color.ForestGreen, Color.LimeGreen, Color.YellowGreen, Color.Yellow, Color.LightYellow, _
        Color.Navy, Color.DarkBlue, Color.Blue, Color.RoyalBlue, Color.DodgerBlue, Color.DeepSkyBlue, Color.Teal, Color.Cyan, _
        Color.Indigo, Color.Purple, Color.DarkViolet, Color.Magenta, Color.Orchid, Color.Pink, Color.SaddleBrown, Color.Tan}
    Private Const CellSize As Integer = 18
    Private Const Spacing As Integer = 4
#End Region

    Public Sub New(ByVal container As PopupControlContainer)
        Me.container = container
        ' Clearing first keeps cells from an earlier palette out of a reused container.
        container.Controls.Clear()
        For i As Integer = 0 To Palette.Length - 1
            Dim Cell As New Label
            With Cell
                .BackColor = Palette(i)
                .BorderStyle = BorderStyle.FixedSingle
                .Size = New Size(CellSize, CellSize)
                ' Cells fill rows of 8, each step 22 pixels. For example, cell 10 sits in column 2
                ' and row 1, at x = 4 + 2*22 = 48 and y = 4 + 22 = 26.
                .Location = New Point(Spacing + (i Mod 8) * (CellSize + Spacing), Spacing + (i \ 8) * (CellSize + Spacing))
                .Cursor = Cursors.Hand
            End With
            AddHandler Cell.Click, AddressOf Cell_Click
            container.Controls.Add(Cell)
        Next
        ' The row count rounds up, so a partly filled last row still fits. With 40 colours that is
        ' (40+7)\8 = 5 rows, giving a 180 by 114 container.
        container.Size = New Size(Spacing + 8 * (CellSize + Spacing), Spacing + ((Palette.Length + 7) \ 8) * (CellSize + Spacing))
    End Sub

    ''' <summary>
    ''' The colour last picked, or last set by the owner form.
    ''' </summary>
    Public Property ResultColor() As Color
        Get
            Return _ResultColor
        End Get
        Set(ByVal value As Color)
            _ResultColor = value
        End Set
    End Property

    ''' <summary>
    ''' The base only closes the popup. An override that skips MyBase leaves the popup open.
    ''' </summary>
    Protected Overridable Sub OnEnterColor(ByVal clr As Color)
        container.HidePopup()
    End Sub

    Private Sub Cell_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The sender is the clicked cell. Its BackColor is the palette colour it was given at
        ' construction.
        ResultColor = CType(sender, Control).BackColor
        ' ResultColor is set first, so an override can read either it or clr.
        OnEnterColor(ResultColor)
    End Sub

End Class
