' Provides a ribbon word-processor window that edits one template entity, whose body is stored as
' a file named by the entity's Templateid under Database.DirectoryPath. The entity constructor
' loads an existing body, picks a merge-field tree by entity type, and then InitForm fills the
' font and colour galleries and sets the spell-check files. Save, Delete and NewDoc hand control
' to optional owner callbacks, which are set through write-only properties. Save and Delete call
' their callback first and then write or remove the database row and the body file; NewDoc uses
' its callback instead of its own default. Most ribbon clicks go straight to UiTextControl1, while
' the font and colour galleries keep a single checked item through CurrentFontItem and
' CurrentColorItem.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Public Class frmTemplate

#Region "Declarations"
    ''' <summary>
    ''' Callback signatures an owner can supply. NewTemplate receives this form, while SaveTemplate
    ''' and DeleteTemplate receive the entity being edited, so the owner can act on it before the
    ''' form saves or deletes it.
    ''' </summary>
    Public Delegate Sub NewTemplate(ByVal Sender As Object)
    Public Delegate Sub SaveTemplate(ByVal Entity As IEntity2)
    Public Delegate Sub DeleteTemplate(ByVal Entity As IEntity2)

    Dim Progress As New dlgProgress
    Private ActiveHeaderFooter As TXTextControl.HeaderFooter
    Private CurrentPage As New TXTextControl.TextField
    Private HeaderText As New TXTextControl.TextField
    Private FooterText As New TXTextControl.TextField
    Private PageNumbersInitialized As Boolean
    ''' <summary>
    ''' Colour popup built by CreateColorPopup during InitForm. SetFontColor and
    ''' SetFontBackgroundColor store the chosen colour in its ResultColor and read it back from
    ''' there, so it must exist before any colour gallery click is handled.
    ''' </summary>
    Private cp As TemplateColorPopup

    ''' <summary>
    ''' Template being edited. Only the entity constructor sets it; the parameterless constructor
    ''' leaves it Nothing. Name gives the window title and the print name, and Templateid is
    ''' appended to Database.DirectoryPath to form the body file path.
    ''' </summary>
    Private Doc As TemplateEntity

#End Region

#Region "Commands"
    Dim ChangeAllFlag As Boolean


#Region "Events"
    ''' <summary>
    ''' Stored by the write-only properties below. When one is Nothing, NewDoc falls back to its own
    ''' way of creating a template, while Save and the two delete paths skip the notification and
    ''' carry on.
    ''' </summary>
    Protected NewTemplate_Click As NewTemplate
    Protected DeleteTemplate_Click As DeleteTemplate
    Protected SaveTemplate_Click As SaveTemplate

#End Region

#End Region


#Region "New"

    ''' <summary>
    ''' Builds an editor with no template and with the merge-field panel hidden; Doc stays Nothing,
    ''' so this instance has no name, file path or database row to work with.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        dckFields.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        InitForm()
    End Sub
    ''' <summary>
    ''' Builds the editor for a given template. InitializeComponent runs first because loading the
    ''' body and building the field tree both use designer controls. InitForm runs last, after any
    ''' body has been loaded into the text control.
    ''' </summary>
    Public Sub New(ByVal template As TemplateEntity)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Doc = template
        ' A new entity has no stored body yet, so only a persisted one is read from disk.
        If Not Doc.IsNew Then
            LoadDocument()
        End If
        ' The entity type picks the merge-field tree. Short-sale templates add the lien fields
        ' to the buying ones, and letter and envelope templates share ContactTreeBuilder. Any other
        ' type gets no fields, and the field panel is hidden.
        If TypeOf template Is SellingtemplateEntity Then
            ' Each builder fills the tree control it is given and then sorts it; the builder
            ' object itself is not kept after this block.
            Dim px As New SellingTreeBuilder(UiMergeFieldTreeList1.FieldTree)
            px.SortAscending()
            Me.Text = "Selling Template"
        ElseIf TypeOf template Is PurchasetemplateEntity Then
            Dim px As New BuyingTreeBuilder(UiMergeFieldTreeList1.FieldTree)
            px.SortAscending()
            Me.Text = "Purchase Template"

        ElseIf TypeOf template Is ShortsaletemplateEntity Then
            Dim px As New ShortSaleTreeBuilder(UiMergeFieldTreeList1.FieldTree)
            px.SortAscending()
            Me.Text = "Short Sale Template"
        ElseIf TypeOf template Is LettertemplateEntity Then
            Dim cx As New ContactTreeBuilder(UiMergeFieldTreeList1.FieldTree)
            cx.SortAscending()
            Me.Text = "Letter Template"
        ElseIf TypeOf template Is EnvelopeEntity Then
            Dim cx As New ContactTreeBuilder(UiMergeFieldTreeList1.FieldTree)
            cx.SortAscending()
            Me.Text = "Envelope Template"
        Else
            dckFields.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        End If
        InitForm()
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Write-only hooks the owner assigns after construction. NewClick is read by NewDoc,
    ''' DeleteClick by Delete and itmDelete_ItemClick, and SaveClick by Save.
    ''' </summary>
    Public WriteOnly Property NewClick As NewTemplate
        Set(ByVal value As NewTemplate)
            NewTemplate_Click = value
        End Set
    End Property

    Public WriteOnly Property DeleteClick As DeleteTemplate
        Set(ByVal value As DeleteTemplate)
            DeleteTemplate_Click = value
        End Set
    End Property

    Public WriteOnly Property SaveClick As SaveTemplate
        Set(ByVal value As SaveTemplate)
            SaveTemplate_Click = value
        End Set
    End Property

#End Region

#Region "Methods"
    ''' <summary>
    ''' Runs once, at the end of either constructor. CreateControl creates the inner text control so
    ''' that the later ViewPage call acts on a live control. The galleries are filled before the
    ''' first ribbon page is shown, and the document opens in page view.
    ''' </summary>
    Private Sub InitForm()
        UiTextControl1.TextControl.CreateControl()
        InitColorGallery()
        InitFontGallery()

        CreateColorPopup(ppcColor)

        Ribbon.SelectedPage = Ribbon.Pages(0)
        UiTextControl1.ViewPage()
        ' Both paths are built from the application folder, so the dictionary and thesaurus files
        ' must be deployed beside the executable for spell checking and the thesaurus to find
        ' them.
        SpellCheck.MainDictFile = Application.StartupPath & "\C1SP_AE.dct"
        Thesaurus.MainThesFile = Application.StartupPath & "\c1th_ae.the"
    End Sub

    Private Sub CreateColorPopup(ByVal container As DevExpress.XtraBars.PopupControlContainer)
        cp = New TemplateColorPopup(container, Me)
    End Sub

    ''' <summary>
    ''' Shows the naming dialog modally over Doc and then retitles the window from the result. If
    ''' the name is still empty after the dialog, the generic title "Template" is used. Save calls
    ''' this only when the name is blank, and it saves even if the user leaves the name empty again.
    ''' </summary>
    Private Sub GetInfo()
        Dim Dlg As New dlgDocumentName(Doc)
        Dlg.ShowDialog()
        If Doc.Name = "" Then
            Me.Text = "Template"
        Else
            Me.Text = Doc.Name
        End If
        Dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the body file in the control's internal Unicode format. The path is DirectoryPath with
    ''' Templateid appended directly and no separator added: a directory path of "Data\" and an id
    ''' of 42 give "Data\42". If the file is missing, the editor stays empty. Any load error is
    ''' shown in a message box and does not stop construction.
    ''' </summary>
    Private Sub LoadDocument()
        Try
            If System.IO.File.Exists(Database.DirectoryPath & Doc.Templateid) Then
                UiTextControl1.TextControl.Load(Database.DirectoryPath & Doc.Templateid, TXTextControl.StreamType.InternalUnicodeFormat)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Opening Document")
        End Try
    End Sub

    ''' <summary>
    ''' Order of steps: a blank name first prompts for one, then the owner's callback sees the
    ''' entity, then the row is saved, and only then is the body written. Because the file is
    ''' written last, its name uses whatever Templateid the entity holds after SaveEntity. An
    ''' exception at any step shows a message and skips the remaining steps; a failed file write
    ''' therefore leaves the row saved without an updated body.
    ''' </summary>
    Overridable Sub Save()
        If Doc.Name = "" Then GetInfo()
        Try
            If SaveTemplate_Click IsNot Nothing Then SaveTemplate_Click(Doc)
            Database.SaveEntity(Doc)
            UiTextControl1.TextControl.Save(Database.DirectoryPath & Doc.Templateid, TXTextControl.StreamType.InternalUnicodeFormat)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Save was not successful.")
        End Try
    End Sub

    ''' <summary>
    ''' Runs only after the user answers Yes. The chain is: notify the owner, remove the body file
    ''' if it exists, remove the row, close the form. An exception stops the chain at the step where
    ''' it occurred, shows the error and leaves the form open.
    ''' </summary>
    Overridable Sub Delete()
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Template?", _
                               "Delete Confirm", _
                               MessageBoxButtons.YesNo) _
                               = Windows.Forms.DialogResult.Yes Then
            Try
                If DeleteTemplate_Click IsNot Nothing Then DeleteTemplate_Click(Doc)
                If System.IO.File.Exists(Database.DirectoryPath & Doc.Templateid) Then System.IO.File.Delete(Database.DirectoryPath & Doc.Templateid)
                Database.DeleteEntity(Doc)
                Me.Close()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' With no owner callback, TemplateFactory is asked for a new entity based on the current one,
    ''' and the result opens in a separate, independent editor; a Nothing result opens nothing. With
    ''' a callback, creation is left entirely to the owner, which receives this form as the sender.
    ''' </summary>
    Overridable Sub NewDoc()
        If NewTemplate_Click Is Nothing Then
            Dim temp As TemplateEntity = TemplateFactory.GetNewTemplate(Doc)
            If temp Is Nothing Then Exit Sub
            Dim frmTemplate As New frmTemplate(temp)
            frmTemplate.Show()
            temp = Nothing
        Else
            NewTemplate_Click(Me)
        End If

    End Sub

    ''' <summary>
    ''' Print and PrintPreview pass the template name to the text control's routines; both read
    ''' Doc.Name, so they need a form built with an entity.
    ''' </summary>
    Overridable Sub Print()
        UiTextControl1.Print(Doc.Name)
    End Sub

    Overridable Sub PrintPreview()
        UiTextControl1.PrintPreview(Doc.Name)
    End Sub

    ''' <summary>
    ''' Renders a width-by-height preview bitmap with "Aa" in black, centred and anti-aliased, on a
    ''' white background in the given font. If creating the font or drawing fails, the error is
    ''' swallowed and the bitmap is returned as it is, possibly blank, so every gallery item still
    ''' gets an image.
    ''' </summary>
    Private Function GetFontImage(ByVal width As Integer, ByVal height As Integer, ByVal fontName As String, ByVal fontSize As Integer) As Image
        Dim rect As New RectangleF(0, 0, width, height)
        Dim image As Image = New Bitmap(width, height)
        Try
            Using font As New Font(fontName, fontSize)
                Dim g As Graphics = Graphics.FromImage(image)
                g.FillRectangle(Brushes.White, rect)
                Using sf As New StringFormat()
                    sf.Alignment = StringAlignment.Center
                    sf.LineAlignment = StringAlignment.Center
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString("Aa", font, Brushes.Black, rect, sf)
                    g.Dispose()
                End Using
            End Using
        Catch
        End Try
        Return image
    End Function
    ''' <summary>
    ''' Adds one item per installed font family and adds the same item object to both galleries, so
    ''' a later Checked change shows in each. The Tag holds a 9-point Font that the drop-down's
    ''' custom caption drawing uses. For a symbol font, the Tag instead holds the default UI family
    ''' so its caption stays readable, and the description is marked. If the 9-point Font cannot be
    ''' created, Continue For skips the family before it is added anywhere.
    ''' </summary>
    Private Sub InitFont(ByVal groupDropDown As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal itemGroup As DevExpress.XtraBars.Ribbon.GalleryItemGroup)
        For i As Integer = 0 To FontFamily.Families.Length - 1 Step 1
            Dim fontName As String = FontFamily.Families(i).Name
            Dim item As New DevExpress.XtraBars.Ribbon.GalleryItem
            item.Caption = fontName
            ' The preview is 32 by 28 pixels with 12-point text; the hover image reuses the same
            ' bitmap.
            item.Image = GetFontImage(32, 28, fontName, 12)
            item.HoverImage = item.Image
            item.Description = fontName
            item.Hint = fontName
            Try
                item.Tag = New Font(fontName, 9)
                If DevExpress.Utils.ControlUtils.IsSymbolFont(item.Tag) Then
                    item.Tag = New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 9)
                    item.Description &= " (Symbol Font)"
                End If
            Catch
                Continue For
            End Try
            groupDropDown.Items.Add(item)
            itemGroup.Items.Add(item)
        Next

    End Sub
    ''' <summary>
    ''' Fills group 0 of the drop-down gallery and of the ribbon gallery, so both groups must
    ''' already exist from the designer.
    ''' </summary>
    Private Sub InitFontGallery()
        InitFont(gddFont.Gallery.Groups(0), rgbiFont.Gallery.Groups(0))
    End Sub
    ''' <summary>
    ''' Both font gallery click handlers route here with the item's caption, which InitFont set to
    ''' the family name. Setting CurrentFontItem also moves the check mark and scrolls both
    ''' galleries to the item.
    ''' </summary>
    Private Sub SetFont(ByVal fontName As String, ByVal item As DevExpress.XtraBars.Ribbon.GalleryItem)
        Me.UiTextControl1.CurrentFontName = fontName
        Me.CurrentFontItem = item
    End Sub
    Private Sub gddFont_Gallery_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles gddFont.GalleryItemClick
        SetFont(e.Item.Caption, e.Item)
    End Sub
    Private Sub rgbiFont_Gallery_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiFont.GalleryItemClick
        SetFont(e.Item.Caption, e.Item)
    End Sub
    ''' <summary>
    ''' Draws the description with the normal appearance, then draws the caption in the item's own
    ''' Tag font, so each entry previews its family. Setting e.Handled stops the gallery from
    ''' drawing the caption a second time in the default font.
    ''' </summary>
    Private Sub gddFont_Gallery_CustomDrawItemText(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs) Handles gddFont.GalleryCustomDrawItemText
        Dim viewInfo As DevExpress.XtraBars.Ribbon.ViewInfo.GalleryItemViewInfo = CType(IIf(TypeOf e.ItemInfo Is DevExpress.XtraBars.Ribbon.ViewInfo.GalleryItemViewInfo, e.ItemInfo, Nothing), DevExpress.XtraBars.Ribbon.ViewInfo.GalleryItemViewInfo)
        viewInfo.PaintAppearance.ItemDescription.DrawString(e.Cache, e.Item.Description, viewInfo.DescriptionBounds)
        ' A clone is changed rather than the shared paint appearance, so setting Font here does
        ' not change the captions of other items.
        Dim appearance As DevExpress.Utils.AppearanceObject = CType(IIf(TypeOf viewInfo.PaintAppearance.ItemCaption.Clone() Is DevExpress.Utils.AppearanceObject, viewInfo.PaintAppearance.ItemCaption.Clone(), Nothing), DevExpress.Utils.AppearanceObject)
        appearance.Font = e.Item.Tag
        Dim rectF As RectangleF = viewInfo.CaptionBounds
        rectF = New RectangleF(viewInfo.CaptionBounds.X, viewInfo.CaptionBounds.Y, viewInfo.CaptionBounds.Width, viewInfo.CaptionBounds.Height)
        e.Cache.Graphics.DrawString(e.Item.Caption, appearance.Font, appearance.GetForeBrush(e.Cache), rectF)
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The Font group's caption button opens the full font dialog, the same one itmFontProperties
    ''' opens.
    ''' </summary>
    Private Sub rbpFont_CaptionButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rbpFont.CaptionButtonClick
        Me.UiTextControl1.FontDialog()
    End Sub

    Private Sub InitColorGallery()
        InitFontColorGallery()
        InitFontBackgroundColorGallery()
    End Sub

    ''' <summary>
    ''' The first loop adds every web colour except Transparent to group 0 of both galleries as
    ''' shared item objects; the second adds the system colours to group 1 of the drop-down only.
    ''' Tag holds the Color used for painting and applying it. Caption holds its name, which
    ''' GetColorItemByColor matches on. BeginUpdate and EndUpdate batch the drop-down's redraw while
    ''' items are added.
    ''' </summary>
    Private Sub InitFontColorGallery()
        Me.gddFontColor.BeginUpdate()
        For Each c As Color In DevExpress.XtraEditors.Popup.ColorListBoxViewInfo.WebColors
            ' A transparent swatch would paint nothing in the custom image drawing, so it is left
            ' out.
            If c.Equals(Color.Transparent) Then Continue For
            Dim item As New DevExpress.XtraBars.Ribbon.GalleryItem
            item.Caption = c.Name
            item.Tag = c
            item.Hint = c.Name
            Me.gddFontColor.Gallery.Groups(0).Items.Add(item)
            Me.rgbiFontColor.Gallery.Groups(0).Items.Add(item)

        Next
        For Each c As Color In DevExpress.XtraEditors.Popup.ColorListBoxViewInfo.SystemColors
            Dim item As New DevExpress.XtraBars.Ribbon.GalleryItem
            item.Caption = c.Name
            item.Tag = c
            item.Hint = c.Name
            Me.gddFontColor.Gallery.Groups(1).Items.Add(item)
        Next
        Me.gddFontColor.EndUpdate()
    End Sub

    ''' <summary>
    ''' Same layout as the font-colour galleries, for the text background galleries: web colours
    ''' without Transparent in group 0 of both, and system colours in group 1 of the drop-down only.
    ''' </summary>
    Private Sub InitFontBackgroundColorGallery()
        Me.gddFontBackground.BeginUpdate()
        For Each c As Color In DevExpress.XtraEditors.Popup.ColorListBoxViewInfo.WebColors
            If c.Equals(Color.Transparent) Then Continue For
            Dim item As New DevExpress.XtraBars.Ribbon.GalleryItem
            item.Caption = c.Name
            item.Tag = c
            item.Hint = c.Name
            Me.gddFontBackground.Gallery.Groups(0).Items.Add(item)
            Me.rgbiFontBackground.Gallery.Groups(0).Items.Add(item)
        Next
        For Each c As Color In DevExpress.XtraEditors.Popup.ColorListBoxViewInfo.SystemColors
            Dim item As New DevExpress.XtraBars.Ribbon.GalleryItem
            item.Caption = c.Name
            item.Tag = c
            item.Hint = c.Name
            Me.gddFontBackground.Gallery.Groups(1).Items.Add(item)
        Next
        Me.gddFontBackground.EndUpdate()

    End Sub

    ''' <summary>
    ''' Paints each swatch as a solid rectangle of the Tag colour over the image bounds, and marks
    ''' it handled so no default image is drawn. The Finally block disposes the brush even if
    ''' filling throws. The cast expects every item's Tag to be a Color, as both init methods set
    ''' it.
    ''' </summary>
    Private Sub gddFontColor_Gallery_CustomDrawItemImage(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs) Handles gddFontColor.GalleryCustomDrawItemImage, rgbiFontColor.GalleryCustomDrawItemImage
        Dim color As Color = CType(e.Item.Tag, Color)
        Dim brush As Brush = New SolidBrush(color)
        Try
            e.Cache.FillRectangle(brush, e.Bounds)
            e.Handled = True
        Finally
            brush.Dispose()
        End Try
    End Sub
    Private Sub gddFontBackground_GalleryCustomDrawItemImage(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs) Handles gddFontBackground.GalleryCustomDrawItemImage, rgbiFontBackground.GalleryCustomDrawItemImage
        Dim color As Color = CType(e.Item.Tag, Color)
        Dim brush As Brush = New SolidBrush(color)
        Try
            e.Cache.FillRectangle(brush, e.Bounds)
            e.Handled = True
        Finally
            brush.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' The colour goes through the popup's ResultColor and is read back from there, so the popup
    ''' and the text control hold the same last-chosen colour. A Nothing item leaves the current
    ''' check mark where it is.
    ''' </summary>
    Private Sub SetFontColor(ByVal color As Color, ByVal item As DevExpress.XtraBars.Ribbon.GalleryItem)
        cp.ResultColor = color
        Me.UiTextControl1.FontColor = cp.ResultColor
        If item IsNot Nothing Then Me.CurrentColorItem = item
    End Sub
    ''' <summary>
    ''' Only font colour keeps a checked gallery item; choosing a background colour moves no check
    ''' mark in any gallery.
    ''' </summary>
    Private Sub SetFontBackgroundColor(ByVal color As Color, ByVal item As DevExpress.XtraBars.Ribbon.GalleryItem)
        cp.ResultColor = color
        Me.UiTextControl1.FontBackgroundColor = cp.ResultColor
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
    ''' Both the font-colour and text-background caption buttons open the same colour popup at the
    ''' mouse position.
    ''' </summary>
    Private Sub rbpFontColor_CaptionButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rbpFontColor.CaptionButtonClick
        Me.ppcColor.ShowPopup(Me.RibbonControl.Manager, Control.MousePosition)
    End Sub
    Private Sub rbpTextBackColor_CaptionButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rbpTextBackColor.CaptionButtonClick
        Me.ppcColor.ShowPopup(Me.RibbonControl.Manager, Control.MousePosition)
    End Sub

    ''' <summary>
    ''' Linear search over every group that returns the first item whose caption equals Color.Name.
    ''' A known colour has its name, such as Red, which matches a caption. An arbitrary ARGB
    ''' colour's Name is a hex string, which matches no caption, so the result is Nothing.
    ''' </summary>
    Private Function GetColorItemByColor(ByVal color As Color, ByVal gallery As DevExpress.XtraBars.Ribbon.Gallery.BaseGallery) As DevExpress.XtraBars.Ribbon.GalleryItem
        For Each group As DevExpress.XtraBars.Ribbon.GalleryItemGroup In gallery.Groups
            For Each item As DevExpress.XtraBars.Ribbon.GalleryItem In group.Items
                If item.Caption = color.Name Then Return item
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Matches on the caption set by InitFont. It returns Nothing for a name the gallery lacks,
    ''' such as a family that InitFont skipped.
    ''' </summary>
    Private Function GetFontItemByFont(ByVal fontName As String, ByVal gallery As DevExpress.XtraBars.Ribbon.Gallery.BaseGallery) As DevExpress.XtraBars.Ribbon.GalleryItem
        For Each group As DevExpress.XtraBars.Ribbon.GalleryItemGroup In gallery.Groups
            For Each item As DevExpress.XtraBars.Ribbon.GalleryItem In group.Items
                If item.Caption = fontName Then Return item
            Next
        Next
        Return Nothing
    End Function

    Private fCurrentFontItem As DevExpress.XtraBars.Ribbon.GalleryItem
    ''' <summary>
    ''' Keeps at most one checked font item: it unchecks the previous item, checks the new one and
    ''' scrolls to it. Assigning the same item returns early, and assigning Nothing only clears the
    ''' old check.
    ''' </summary>
    Private Property CurrentFontItem() As DevExpress.XtraBars.Ribbon.GalleryItem
        Get
            Return fCurrentFontItem
        End Get
        Set(ByVal value As DevExpress.XtraBars.Ribbon.GalleryItem)
            If fCurrentFontItem Is value Then Return
            If fCurrentFontItem IsNot Nothing Then
                fCurrentFontItem.Checked = False
            End If
            fCurrentFontItem = value
            If fCurrentFontItem IsNot Nothing Then
                fCurrentFontItem.Checked = True
                MakeFontVisible(fCurrentFontItem)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Scrolls both the drop-down and the ribbon gallery to the stored current item.
    ''' </summary>
    Private Sub MakeFontVisible(ByVal item As DevExpress.XtraBars.Ribbon.GalleryItem)
        Me.gddFont.Gallery.MakeVisible(fCurrentFontItem)
        Me.rgbiFont.Gallery.MakeVisible(fCurrentFontItem)
    End Sub

    Private fCurrentColorItem As DevExpress.XtraBars.Ribbon.GalleryItem
    ''' <summary>
    ''' Same single-check rule as CurrentFontItem, applied to the font-colour galleries.
    ''' </summary>
    Private Property CurrentColorItem() As DevExpress.XtraBars.Ribbon.GalleryItem
        Get
            Return fCurrentColorItem
        End Get
        Set(ByVal value As DevExpress.XtraBars.Ribbon.GalleryItem)
            If fCurrentColorItem Is value Then Return
            If fCurrentColorItem IsNot Nothing Then
                fCurrentColorItem.Checked = False
            End If
            fCurrentColorItem = value
            If fCurrentColorItem IsNot Nothing Then
                fCurrentColorItem.Checked = True
                MakeColorVisible(fCurrentColorItem)
            End If
        End Set
    End Property

    Private Sub MakeColorVisible(ByVal item As DevExpress.XtraBars.Ribbon.GalleryItem)
        Me.gddFontColor.Gallery.MakeVisible(fCurrentColorItem)
        Me.rgbiFontColor.MakeVisible(fCurrentColorItem)
    End Sub
    ''' <summary>
    ''' Brings both gallery check marks in line with the font name and font colour reported by the
    ''' text control, looked up in the ribbon galleries. A lookup miss assigns Nothing, which clears
    ''' the check.
    ''' </summary>
    Private Sub CurrentFontChanged()
        Me.CurrentFontItem = GetFontItemByFont(Me.UiTextControl1.CurrentFontName, rgbiFont.Gallery)
        Me.CurrentColorItem = GetColorItemByColor(Me.UiTextControl1.FontColor, rgbiFontColor.Gallery)
    End Sub

    ''' <summary>
    ''' When the drop-down opens, it scrolls to the checked item so the current choice is in view.
    ''' </summary>
    Private Sub gddFont_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles gddFont.Popup
        MakeFontVisible(CurrentFontItem)
    End Sub

    Private Sub gddFontColor_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles gddFontColor.Popup
        MakeColorVisible(CurrentColorItem)
    End Sub
    ''' <summary>
    ''' From here on, most ribbon items forward straight to the matching UiTextControl1 command; the
    ''' form keeps no editing state for them.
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
    ''' Only this path runs the full Save sequence of owner callback, database row and body file
    ''' under Templateid.
    ''' </summary>
    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    ''' <summary>
    ''' Save As goes through the text control alone, so it does not update the database row, the
    ''' Templateid file or the owner's save hook.
    ''' </summary>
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

    Private Sub itmStyle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        UiTextControl1.StyleDialog()
    End Sub
    
    Private Sub itmPageNumbers_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPageNumbers.ItemClick
        UiTextControl1.InsertPageNumber()
    End Sub

    Private Sub itmSpellCheck_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSpellCheck.ItemClick
        UiTextControl1.SpellCheck()
    End Sub

    Private Sub itmPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPDF.ItemClick
        UiTextControl1.PDF()
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opening a file replaces the editor content; it reaches the template's own file only on the
    ''' next Save.
    ''' </summary>
    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        UiTextControl1.OpenFile()
    End Sub

    Private Sub rpgDocument_CaptionButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rpgDocument.CaptionButtonClick

    End Sub

    ''' <summary>
    ''' The Edit group's caption button opens the same Find command as itmFind.
    ''' </summary>
    Private Sub rpgEdit_CaptionButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rpgEdit.CaptionButtonClick
        UiTextControl1.Find()
    End Sub

    Private Sub rpgHome_CaptionButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs)
        UiTextControl1.OpenFile()
    End Sub

    Private Sub itmFontProperties_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFontProperties.ItemClick
        UiTextControl1.FontDialog()
    End Sub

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

    ''' <summary>
    ''' Zoom takes a percentage, so 100 is actual size.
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

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        NewDoc()
    End Sub

    ''' <summary>
    ''' Lets the user rename the template at any time; the new name is stored on the entity and
    ''' saved with the next Save.
    ''' </summary>
    Private Sub itmDocInfo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocInfo.ItemClick
        GetInfo()
    End Sub

    ''' <summary>
    ''' Removes from the text control whichever text field TextFields.GetItem() returns when called
    ''' with no argument.
    ''' </summary>
    Private Sub itmMergeFieldsDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMergeFieldsDelete.ItemClick
        UiTextControl1.TXTextControl.TextFields.Remove(UiTextControl1.TXTextControl.TextFields.GetItem())
    End Sub

    Private Sub itmMergeFieldsAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMergeFieldsAdd.ItemClick
        ' Only placeholder nodes carry a Tag; a group heading adds nothing.
        If UiMergeFieldTreeList1.FieldTree.FocusedNode IsNot Nothing AndAlso UiMergeFieldTreeList1.FieldTree.FocusedNode.Tag IsNot Nothing Then UiTextControl1.AddTextField(UiMergeFieldTreeList1.FieldTree.FocusedNode.Tag)
    End Sub

    ''' <summary>
    ''' A double-clicked entry inserts its text as a field directly, without the Tag check that the
    ''' Add button applies.
    ''' </summary>
    Private Sub UiMergeFieldTreeList1_Text_Doubleclicked(ByVal text As System.String) Handles UiMergeFieldTreeList1.Text_Doubleclicked
        UiTextControl1.AddTextField(text)
    End Sub

    ''' <summary>
    ''' Same order as Delete: owner callback, file removal, row removal, close. The differences are
    ''' that the file removal goes through InterfaceLayout.DeleteLayout with Templateid and the
    ''' directory path, and the prompt speaks of the document. An exception shows the error and
    ''' leaves the form open.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Document?", _
                              "Delete Confirm", _
                              MessageBoxButtons.YesNo) _
                              = Windows.Forms.DialogResult.Yes Then
            Try

                If DeleteTemplate_Click IsNot Nothing Then DeleteTemplate_Click(Doc)
                InterfaceLayout.DeleteLayout(Doc.Templateid, Database.DirectoryPath)
                Database.DeleteEntity(Doc)
                Me.Close()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Delete Failed")
            End Try
        End If
    End Sub

#End Region


End Class
