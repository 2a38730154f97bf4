' Ribbon-driven editor window for rich-text documents: almost every ribbon button forwards
' straight to a same-named method on UiTextControl1, so the form itself holds little editing
' logic. The constructor fills the font and color galleries, creates the color popup and switches
' the editor to page view. Font and color galleries each exist twice (a drop-down and an in-ribbon
' gallery) that share the same item objects, and two properties keep one checked item per kind and
' scroll both galleries to it. Save, Delete, NewDoc, Print and PrintPreview are empty overridable
' hooks that the Save, Print, Print Preview and New buttons call, so a derived form supplies that
' behaviour.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting
Imports TXTextControl
Imports AlneLio.RealEstate.Data

Public Class frmDocument

    Dim Progress As New dlgProgress
    Dim FileHandler1 As New FileHandler
    Dim ActiveHeaderFooter As HeaderFooter
    Dim CurrentPage As New TextField
    Dim HeaderText As New TextField
    Dim FooterText As New TextField

    Dim PageNumbersInitialized As Boolean
    ''' <summary>
    ''' Color popup created in InitForm; both the font color and the background color setters write
    ''' their chosen color into its ResultColor, so it must exist before any color gallery click is
    ''' handled.
    ''' </summary>
    Dim cp As DocumentColorPopup
    Dim ChangeAllFlag As Boolean

    ''' <summary>
    ''' InitializeComponent must run first because InitForm reads designer-created controls such as
    ''' gddFont, rgbiFont and ppcColor; the editor is switched to page layout view only after the
    ''' galleries and popup are ready.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        InitForm()

        UiTextControl1.ViewPage()
    End Sub

    ''' <summary>
    ''' Builds the galleries, creates the popup bound to ppcColor, opens the first ribbon page and
    ''' points the spell checker and thesaurus at dictionary files expected beside the executable.
    ''' </summary>
    Private Sub InitForm()
        InitColorGallery()
        InitFontGallery()

        CreateColorPopup(ppcColor)

        Ribbon.SelectedPage = Ribbon.Pages(0)

        ' Paths are built from Application.StartupPath, so the two dictionary files must be
        ' shipped in the application folder; nothing here checks that they exist.
        SpellCheck.MainDictFile = Application.StartupPath & "\" & "C1SP_AE.dct"
        Thesaurus.MainThesFile = Application.StartupPath & "\" & "c1th_ae.the"
    End Sub

#Region "  Popup"
    ''' <summary>
    ''' Passes the form itself to the popup together with its container, which gives the popup a way
    ''' back to this form.
    ''' </summary>
    Private Sub CreateColorPopup(ByVal container As DevExpress.XtraBars.PopupControlContainer)
        cp = New DocumentColorPopup(container, Me)
    End Sub

#End Region


#Region "  Print"
    ''' <summary>
    ''' Left empty here; the Save button calls this hook, while Save As goes directly to the editor
    ''' control, so a derived form that overrides Save changes only the plain Save path.
    ''' </summary>
    Public Overridable Sub Save()

    End Sub

    Public Overridable Sub Delete()

    End Sub

    Public Overridable Sub NewDoc()

    End Sub

    ''' <summary>
    ''' Empty hook reached from the Print button; PrintPreview below is reached the same way from
    ''' its own button.
    ''' </summary>
    Public Overridable Sub Print()

    End Sub

    Public Overridable Sub PrintPreview()

    End Sub

#End Region


#Region "  Font"
    ''' <summary>
    ''' Renders a width-by-height white tile with "Aa" centred in the named font, used as the
    ''' gallery preview for that font; for example InitFont asks for a 32 by 28 tile at size 12.
    ''' </summary>
    Private Function GetFontImage(ByVal width As Integer, ByVal height As Integer, ByVal fontName As String, ByVal fontSize As Integer) As System.Drawing.Image
        Dim rec As New RectangleF(0, 0, width, height)
        Dim bmp As New Bitmap(width, height)

        ' Any failure, such as a family that cannot be created in the regular style, is swallowed
        ' and the bitmap is returned as created, without the white fill or the sample text.
        Try
            Using f As New Font(fontName, fontSize)
                Dim g As Graphics = Graphics.FromImage(bmp)
                g.FillRectangle(Brushes.White, rec)
                Using stringFormat As New StringFormat()
                    stringFormat.Alignment = StringAlignment.Center
                    stringFormat.LineAlignment = StringAlignment.Center
                    ' Anti-aliasing keeps the small sample glyphs smooth at this tile size.
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString("Aa", f, Brushes.Black, rec, stringFormat)
                    g.Dispose()
                End Using
            End Using

        Catch
        End Try

        Return bmp
    End Function

    ''' <summary>
    ''' Walks every installed font family and adds one item per family to the drop-down group and
    ''' the ribbon group, with the family name as caption, description and hint.
    ''' </summary>
    Private Sub InitFont(ByVal groupDropDown As GalleryItemGroup, ByVal itemGroup As GalleryItemGroup)
        Dim d As Integer
        For d = 0 To System.Drawing.FontFamily.Families.Length - 1
            Const FontSize = 12
            Dim fontName As String = System.Drawing.FontFamily.Families(d).Name
            Dim item As New GalleryItem()
            item.Caption = fontName
            item.Image = Me.GetFontImage(32, 28, fontName, FontSize)
            item.HoverImage = item.Image
            item.Description = fontName
            item.Hint = fontName
            Try
                ' Tag holds a 9-point font that the custom text drawing uses to render each
                ' caption in its own face; if this constructor throws, Continue For skips the adds
                ' below, so that family appears in neither gallery.
                item.Tag = New Font(fontName, 9)
                ' A symbol font would draw its own name as unreadable glyphs, so its caption font
                ' is replaced by the default appearance font; for example a symbol family named X
                ' gets the description "X (Symbol Font)" and a plain-looking caption.
                If ControlUtils.IsSymbolFont(CType(item.Tag, System.Drawing.Font)) Then
                    item.Tag = New Font(AppearanceObject.DefaultFont.FontFamily, 9)
                    item.Description += " (Symbol Font)"
                End If


            Catch
                Continue For
            End Try
            ' The very same GalleryItem goes into both groups, so checking it through
            ' CurrentFontItem shows the check in both galleries.
            groupDropDown.Items.Add(item)
            itemGroup.Items.Add(item)
        Next d
    End Sub

    Private Sub InitFontGallery()
        InitFont(gddFont.Gallery.Groups(0), rgbiFont.Gallery.Groups(0))
    End Sub

    ''' <summary>
    ''' Applies the family name to the editor, then moves the check mark to the clicked item; both
    ''' galleries call this with the item's caption, which equals the family name.
    ''' </summary>
    Private Sub SetFont(ByVal fontName As String, ByVal item As GalleryItem)
        UiTextControl1.CurrentFontName = fontName
        CurrentFontItem = item
    End Sub

    Private Sub gddFont_Gallery_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles gddFont.GalleryItemClick
        SetFont(e.Item.Caption, e.Item)
    End Sub

    Private Sub rgbiFont_Gallery_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiFont.GalleryItemClick
        SetFont(e.Item.Caption, e.Item)
    End Sub

    ''' <summary>
    ''' Draws the description with the normal appearance, then draws the caption in the font stored
    ''' in the item's Tag, so each drop-down entry previews its own typeface.
    ''' </summary>
    Private Sub gddFont_Gallery_CustomDrawItemText(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs) Handles gddFont.GalleryCustomDrawItemText
        Dim itemInfo As GalleryItemViewInfo = CType(IIf(TypeOf (e.ItemInfo) Is GalleryItemViewInfo, e.ItemInfo, Nothing), GalleryItemViewInfo)
        itemInfo.PaintAppearance.ItemDescription.DrawString(e.Cache, e.Item.Description, itemInfo.DescriptionBounds)
        ' The caption appearance is cloned so that assigning the item's font below changes only
        ' this copy, not the appearance shared by every item.
        Dim app As AppearanceObject = CType(IIf(TypeOf (itemInfo.PaintAppearance.ItemCaption.Clone()) Is AppearanceObject, itemInfo.PaintAppearance.ItemCaption.Clone(), Nothing), AppearanceObject)
        app.Font = CType(e.Item.Tag, System.Drawing.Font)
        Dim r As New RectangleF(itemInfo.CaptionBounds.X, itemInfo.CaptionBounds.Y, itemInfo.CaptionBounds.Width, itemInfo.CaptionBounds.Height)
        e.Cache.Graphics.DrawString(e.Item.Caption, app.Font, app.GetForeBrush(e.Cache), r)
        ' Marks the text as drawn so the gallery does not paint its default caption over it.
        e.Handled = True
    End Sub

    Private Sub rbpFont_CaptionButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rbpFont.CaptionButtonClick
        UiTextControl1.FontDialog()
    End Sub

    ''' <summary>
    ''' Fills the font color galleries before the background color galleries; the two follow the
    ''' same pattern but hold separate item objects.
    ''' </summary>
    Private Sub InitColorGallery()
        InitFontColorGallery()
        InitFontBackgroundColorGallery()
    End Sub

    Private Sub InitFontColorGallery()
        gddFontColor.BeginUpdate()
        Dim color As Color

        Dim itemWeb As GalleryItem
        For Each color In ColorListBoxViewInfo.WebColors
            ' Transparent is skipped because its swatch would be drawn with a transparent brush
            ' and show no fill.
            If color.Equals(Color.Transparent) Then Continue For

            itemWeb = New GalleryItem()
            itemWeb.Caption = color.Name
            itemWeb.Tag = color
            itemWeb.Hint = color.Name

            ' The same item, not a copy, goes into both galleries, so a check mark set on it
            ' appears in both.
            gddFontColor.Gallery.Groups(0).Items.Add(itemWeb)
            ' The same item, not a copy, goes into both galleries, so a check mark set on it appears
            ' in both.
            rgbiFontColor.Gallery.Groups(0).Items.Add(itemWeb)
        Next color


        ' System colors go only into the drop-down's second group, so GetColorItemByColor cannot
        ' find them in the ribbon gallery.
        Dim itemSystem As GalleryItem
        For Each color In ColorListBoxViewInfo.SystemColors
            itemSystem = New GalleryItem()
            itemSystem.Caption = color.Name
            itemSystem.Tag = color
            itemSystem.Hint = color.Name
            gddFontColor.Gallery.Groups(1).Items.Add(itemSystem)
        Next color

        ' BeginUpdate and EndUpdate bracket the additions so the drop-down is refreshed once
        ' rather than after every item.
        gddFontColor.EndUpdate()
    End Sub

    Private Sub InitFontBackgroundColorGallery()
        gddFontBackground.BeginUpdate()
        Dim color As Color

        Dim itemWeb As GalleryItem
        For Each color In ColorListBoxViewInfo.WebColors
            If color.Equals(Color.Transparent) Then Continue For

            itemWeb = New GalleryItem()
            itemWeb.Caption = color.Name
            itemWeb.Tag = color
            itemWeb.Hint = color.Name

            gddFontBackground.Gallery.Groups(0).Items.Add(itemWeb)

            ' Shared with the drop-down as for font colors, so one Checked flag serves both
            ' galleries.
            rgbiFontBackground.Gallery.Groups(0).Items.Add(itemWeb)

        Next color


        Dim itemSystem As GalleryItem
        For Each color In ColorListBoxViewInfo.SystemColors
            itemSystem = New GalleryItem()
            itemSystem.Caption = color.Name
            itemSystem.Tag = color
            itemSystem.Hint = color.Name
            gddFontBackground.Gallery.Groups(1).Items.Add(itemSystem)
        Next color


        gddFontBackground.EndUpdate()
    End Sub

    ''' <summary>
    ''' Paints the whole image area with the Color kept in the item's Tag, making the item a plain
    ''' swatch; the cast assumes every item in these galleries was tagged with a Color by the fill
    ''' methods above.
    ''' </summary>
    Private Sub gddFontColor_Gallery_CustomDrawItemImage(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs) Handles gddFontColor.GalleryCustomDrawItemImage, rgbiFontColor.GalleryCustomDrawItemImage
        Dim clr As Color = CType(e.Item.Tag, Color)
        Using br As New SolidBrush(clr)
            e.Cache.FillRectangle(br, e.Bounds)
            e.Handled = True
        End Using
    End Sub

    ''' <summary>
    ''' Same swatch drawing for the background color galleries; Handled stops the default image
    ''' drawing.
    ''' </summary>
    Private Sub gddFontBackground_GalleryCustomDrawItemImage(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs) Handles gddFontBackground.GalleryCustomDrawItemImage, rgbiFontBackground.GalleryCustomDrawItemImage
        Dim clr As Color = CType(e.Item.Tag, Color)
        Using br As New SolidBrush(clr)
            e.Cache.FillRectangle(br, e.Bounds)
            e.Handled = True
        End Using
    End Sub

    ''' <summary>
    ''' Stores the color in the popup and applies that stored value to the editor's font color, so
    ''' the popup and the editor hold the same color afterwards; passing Nothing for the item
    ''' changes the color but leaves the check mark where it was.
    ''' </summary>
    Private Sub SetFontColor(ByVal color As Color, ByVal item As GalleryItem)
        cp.ResultColor = color
        UiTextControl1.FontColor = cp.ResultColor

        If item IsNot Nothing Then
            CurrentColorItem = item
        End If
    End Sub

    ''' <summary>
    ''' Also writes into the popup's ResultColor, so the last color chosen of either kind is what
    ''' the popup holds; no gallery check mark is moved for background colors.
    ''' </summary>
    Private Sub SetFontBackgroundColor(ByVal color As Color, ByVal item As GalleryItem)
        cp.ResultColor = color
        UiTextControl1.FontBackgroundColor = cp.ResultColor
    End Sub

    Private Sub gddFontColor_Gallery_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles gddFontColor.GalleryItemClick
        SetFontColor(CType(e.Item.Tag, Color), e.Item)
    End Sub

    Private Sub gddFontBackground_GalleryItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles gddFontBackground.GalleryItemClick
        SetFontBackgroundColor(CType(e.Item.Tag, Color), e.Item)
    End Sub

    Private Sub rgbiFontColor_Gallery_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiFontColor.GalleryItemClick
        SetFontColor(CType(e.Item.Tag, Color), e.Item)
    End Sub

    Private Sub rgbiFontBackground_GalleryItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiFontBackground.GalleryItemClick
        SetFontBackgroundColor(CType(e.Item.Tag, Color), e.Item)
    End Sub

    ''' <summary>
    ''' Both caption buttons, font color and text background, open the same popup container at the
    ''' mouse position.
    ''' </summary>
    Private Sub rbpFontColor_CaptionButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rbpFontColor.CaptionButtonClick
        ppcColor.ShowPopup(RibbonControl.Manager, Control.MousePosition)
    End Sub

    Private Sub rbpTextBackColor_CaptionButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rbpTextBackColor.CaptionButtonClick
        ppcColor.ShowPopup(RibbonControl.Manager, Control.MousePosition)
    End Sub

    ''' <summary>
    ''' Finds an item by comparing its caption with Color.Name, returning the first match in group
    ''' order or Nothing; a known color such as Color.Red has the name "Red" and matches, while a
    ''' color built from ARGB values gets a hex-style name like "ff336699" that matches no caption.
    ''' </summary>
    Private Function GetColorItemByColor(ByVal color As Color, ByVal gallery As Gallery.BaseGallery) As GalleryItem
        For Each Group As GalleryItemGroup In gallery.Groups
            For Each item As GalleryItem In Group.Items
                If item.Caption = color.Name Then
                    Return item
                End If
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Finds an item whose caption equals the family name, first match in group order, or Nothing
    ''' when the family was skipped or is not installed.
    ''' </summary>
    Private Function GetFontItemByFont(ByVal fontName As String, ByVal gallery As Gallery.BaseGallery) As GalleryItem
        For Each Group As GalleryItemGroup In gallery.Groups
            For Each item As GalleryItem In Group.Items
                If item.Caption = fontName Then
                    Return item
                End If
            Next
        Next
        Return Nothing
    End Function

    Private fCurrentFontItem As GalleryItem
    ''' <summary>
    ''' Keeps at most one font item checked: setting the same item does nothing, otherwise the old
    ''' item is unchecked, the new one checked and scrolled into view; setting Nothing just clears
    ''' the check.
    ''' </summary>
    Private Property CurrentFontItem As GalleryItem
        Get
            Return fCurrentFontItem
        End Get
        Set(ByVal value As GalleryItem)
            If fCurrentFontItem Is value Then Return
            If fCurrentFontItem IsNot Nothing Then fCurrentFontItem.Checked = False
            fCurrentFontItem = value
            If fCurrentFontItem IsNot Nothing Then
                fCurrentFontItem.Checked = True
                MakeFontVisible(fCurrentFontItem)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Scrolls both font galleries so the item held in fCurrentFontItem is visible.
    ''' </summary>
    Private Sub MakeFontVisible(ByVal item As GalleryItem)
        gddFont.Gallery.MakeVisible(fCurrentFontItem)
        rgbiFont.Gallery.MakeVisible(fCurrentFontItem)
    End Sub

    Private fCurrentColorItem As GalleryItem
    ''' <summary>
    ''' Works like CurrentFontItem, but for the font color galleries.
    ''' </summary>
    Private Property CurrentColorItem As GalleryItem
        Get
            Return fCurrentColorItem
        End Get
        Set(ByVal value As GalleryItem)
            If fCurrentColorItem Is value Then Return
            If fCurrentColorItem IsNot Nothing Then fCurrentColorItem.Checked = False
            fCurrentColorItem = value
            If fCurrentColorItem IsNot Nothing Then
                fCurrentColorItem.Checked = True
                MakeColorVisible(fCurrentColorItem)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Scrolls the drop-down gallery and the ribbon gallery item to the item held in
    ''' fCurrentColorItem.
    ''' </summary>
    Private Sub MakeColorVisible(ByVal item As GalleryItem)
        gddFontColor.Gallery.MakeVisible(fCurrentColorItem)
        rgbiFontColor.MakeVisible(fCurrentColorItem)
    End Sub

    ''' <summary>
    ''' Pulls the editor's current font name and font color back into the galleries; lookups use the
    ''' ribbon galleries, so a system color from the drop-down's second group yields Nothing and
    ''' clears the color check.
    ''' </summary>
    Private Sub CurrentFontChanged()
        CurrentFontItem = GetFontItemByFont(UiTextControl1.CurrentFontName, rgbiFont.Gallery)
        CurrentColorItem = GetColorItemByColor(UiTextControl1.FontColor, rgbiFontColor.Gallery)
    End Sub

    ''' <summary>
    ''' Each time the drop-down opens, its list is scrolled to the checked font so the current
    ''' choice is in view.
    ''' </summary>
    Private Sub gddFont_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles gddFont.Popup
        MakeFontVisible(CurrentFontItem)
    End Sub

    ''' <summary>
    ''' Same scrolling for the font color drop-down.
    ''' </summary>
    Private Sub gddFontColor_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles gddFontColor.Popup
        MakeColorVisible(CurrentColorItem)
    End Sub

#End Region

#Region "  Edit"

    ''' <summary>
    ''' The handlers in this region and the ones that follow each forward one ribbon button to the
    ''' matching UiTextControl1 method, so any behaviour change belongs in that control, not here.
    ''' </summary>
    Private Sub itmAlignCenter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmAlignCenter.ItemClick
        UiTextControl1.AlignCenter()
    End Sub

    Private Sub itmAlignLeft_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmAlignLeft.ItemClick
        UiTextControl1.AlignLeft()
    End Sub

    Private Sub itmAlignRight_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmAlignRight.ItemClick
        UiTextControl1.AlignRight()
    End Sub

    Private Sub itmBold_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBold.ItemClick
        UiTextControl1.FontBold()
    End Sub

    Private Sub itmBulletsNumber_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBulletsNumber.ItemClick
        UiTextControl1.BulletsNumber()
    End Sub

    Private Sub itmBulletsRound_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBullets.ItemClick
        UiTextControl1.Bullets()
    End Sub

    Private Sub itmCopy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCopy.ItemClick
        UiTextControl1.Copy()
    End Sub

    Private Sub itmCut_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCut.ItemClick
        UiTextControl1.Cut()
    End Sub

    Private Sub itmItalic_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmItalic.ItemClick
        UiTextControl1.FontItalics()
    End Sub

    Private Sub itmPaste_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPaste.ItemClick
        UiTextControl1.Paste()
    End Sub

    ''' <summary>
    ''' Goes through the overridable Print hook rather than the editor control, so what printing
    ''' does depends on the derived form.
    ''' </summary>
    Private Sub itmPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrint.ItemClick
        Print()
    End Sub

    Private Sub itmPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintPreview.ItemClick
        PrintPreview()
    End Sub

    Private Sub itmRedo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRedo.ItemClick
        UiTextControl1.Redo()

    End Sub

    ''' <summary>
    ''' Save uses the overridable hook, while Save As below calls the editor control directly.
    ''' </summary>
    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    Private Sub itmSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSaveAs.ItemClick
        UiTextControl1.SaveAs()
    End Sub

    Private Sub itmSelectAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelectAll.ItemClick
        UiTextControl1.SelectAll()
    End Sub

    Private Sub itmUnderline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmUnderline.ItemClick
        UiTextControl1.Underline()
    End Sub

    Private Sub itmUndo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmUndo.ItemClick
        UiTextControl1.Undo()
    End Sub

    Private Sub itmFind_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFind.ItemClick
        UiTextControl1.Find()

    End Sub

    Private Sub itmReplace_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReplace.ItemClick
        UiTextControl1.Replace()
    End Sub

#End Region


#Region "  Insert"


    Private Sub itmImage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImage.ItemClick
        UiTextControl1.NewImage()
    End Sub

    Private Sub itmHeader_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmHeader.ItemClick
        UiTextControl1.Header()
    End Sub

    Private Sub itmFooter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFooter.ItemClick
        UiTextControl1.Footer()
    End Sub

    Private Sub itmInsertPage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmInsertPage.ItemClick
        UiTextControl1.InsertPage()
    End Sub

    Private Sub itmDocViewNormal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocViewNormal.ItemClick
        UiTextControl1.ViewNormal()
    End Sub

    Private Sub itmDocViewPage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocViewPage.ItemClick
        UiTextControl1.ViewPage()
    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only if it is attached with AddHandler.
    ''' </summary>
    Private Sub itmStyle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        UiTextControl1.StyleDialog()
    End Sub


    Private Sub itmPageNumbers_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPageNumbers.ItemClick
        UiTextControl1.InsertPageNumber()
    End Sub

#End Region


#Region "Home"

    Private Sub itmSpellCheck_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSpellCheck.ItemClick
        UiTextControl1.SpellCheck()
    End Sub

    Private Sub itmPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPDF.ItemClick
        UiTextControl1.PDF()
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Close()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        UiTextControl1.OpenFile()
    End Sub

    Private Sub rpgDocument_CaptionButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rpgDocument.CaptionButtonClick

    End Sub

    ''' <summary>
    ''' The Edit group's caption button opens the same Find function as the Find button.
    ''' </summary>
    Private Sub rpgEdit_CaptionButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rpgEdit.CaptionButtonClick
        UiTextControl1.Find()
    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only if it is attached with AddHandler.
    ''' </summary>
    Private Sub rpgHome_CaptionButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs)
        UiTextControl1.OpenFile()
    End Sub

    Private Sub itmFontProperties_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFontProperties.ItemClick
        UiTextControl1.FontDialog()
    End Sub

#End Region

#Region "  Format"

    Private Sub itmHyperLink_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmHyperLink.ItemClick
        UiTextControl1.Hyperlink()
    End Sub

    Private Sub itmTableGridLines_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableGridLines.ItemClick
        UiTextControl1.TableGridLines()
    End Sub

    Private Sub itmTableProperties_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableProperties.ItemClick
        UiTextControl1.TableProperties()
    End Sub

    Private Sub itmTableColumnLeft_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableColumnLeft.ItemClick
        UiTextControl1.TableColumnLeftInsert()
    End Sub

    Private Sub itmTableColumnRight_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableColumnRight.ItemClick
        UiTextControl1.TableColumnRightInsert()
    End Sub

    Private Sub itmTableDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableDelete.ItemClick
        UiTextControl1.TableDelete()
    End Sub

    Private Sub itmTableInsert_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableInsert.ItemClick
        UiTextControl1.TableInsert()
    End Sub

    Private Sub itmTableRowAbove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableRowAbove.ItemClick
        UiTextControl1.TableRowInsertAbove()
    End Sub

    Private Sub itmTableRowBelow_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableRowBelow.ItemClick
        UiTextControl1.TableRowInsertBelow()
    End Sub

    Private Sub itmTableSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableSelect.ItemClick
        UiTextControl1.TableSelect()
    End Sub

    Private Sub itmTableSelectCell_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableSelectCell.ItemClick
        UiTextControl1.TableCellSelect()
    End Sub

    Private Sub itmTableSelectRow_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableSelectRow.ItemClick
        UiTextControl1.TableRowSelect()
    End Sub

    Private Sub itmTableSplitAbove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableSplitAbove.ItemClick
        UiTextControl1.TableSplitAbove()
    End Sub

    Private Sub itmTableSplitBelow_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTableSplitBelow.ItemClick
        UiTextControl1.TableSplitBelow()
    End Sub

    Private Sub itmDeleteTableColumn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDeleteTableColumn.ItemClick
        UiTextControl1.TableDeleteColumn()
    End Sub

    Private Sub itmDeleteTableRows_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDeleteTableRows.ItemClick
        UiTextControl1.TableDeleteRow()
    End Sub

    Private Sub itmTextFrame_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTextFrame.ItemClick
        UiTextControl1.NewTextFrame()
    End Sub

    Private Sub itmParagraphFormat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmParagraphFormat.ItemClick
        UiTextControl1.ParagraphDialog()
    End Sub

    Private Sub itmTabsFormat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTabsFormat.ItemClick
        UiTextControl1.TabDialog()
    End Sub

    Private Sub itmHeaderFooterFormat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmHeaderFooterFormat.ItemClick
        UiTextControl1.HeaderFooterDialog()
    End Sub

    Private Sub itmImageFormat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageFormat.ItemClick
        UiTextControl1.ImageDialog()
    End Sub

    Private Sub itmTextFrameFormat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmTextFrameFormat.ItemClick
        UiTextControl1.TextFrameDialog()
    End Sub

#End Region

#Region "  Zoom"

    ''' <summary>
    ''' Each zoom button passes a fixed percentage, from 25 up to 300, to the editor's Zoom method.
    ''' </summary>
    Private Sub itmZoom100_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmZoom100.ItemClick
        UiTextControl1.Zoom(100)
    End Sub

    Private Sub itmZoom150_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmZoom150.ItemClick
        UiTextControl1.Zoom(150)
    End Sub

    Private Sub itmZoom200_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmZoom200.ItemClick
        UiTextControl1.Zoom(200)
    End Sub

    Private Sub itmZoom25_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmZoom25.ItemClick
        UiTextControl1.Zoom(25)
    End Sub

    Private Sub itmZoom300_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmZoom300.ItemClick
        UiTextControl1.Zoom(300)
    End Sub

    Private Sub itmZoom50_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmZoom50.ItemClick
        UiTextControl1.Zoom(50)
    End Sub

    Private Sub itmZoom75_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmZoom75.ItemClick
        UiTextControl1.Zoom(75)
    End Sub

#End Region

#Region "  New"

    ''' <summary>
    ''' Goes through the overridable NewDoc hook, so creating a new document is defined by the
    ''' derived form.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        NewDoc()
    End Sub


#End Region

End Class
