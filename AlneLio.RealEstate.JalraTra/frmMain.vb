' Serves as a ribbon hub whose constructor fills three galleries: skins from SkinManager, and
' contacts and properties from the OpenMenu dialog's item collections. Gallery clicks, the Open
' and New dialogs and the search buttons all open forms as siblings under this form's own
' MdiParent. Contact and property clicks map the clicked caption back to a MenuItem, so captions
' are the lookup keys. A picked skin is applied at once and saved on the current user by a
' BackgroundWorker. PendingSkin holds a pick made during a running save, and RunWorkerCompleted
' replays it through UpdateSkin.
Imports DevExpress.XtraBars
Imports DevExpress.Skins
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Drawing
Imports AlneLio.RealEstate.Builder
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.BelnoZo

Public Class frmMain

    ''' <summary>
    ''' Field initializers run right after MyBase.New, so this dialog already exists when the
    ''' constructor fills the contact and property galleries from its collections.
    ''' </summary>
    Private OpenMenu As dlgMainMenu = New dlgMainMenu(dlgMainMenu.Programs.Professional)
    ''' <summary>
    ''' A separate instance used only by NewMenuItems; both dialogs are kept and reshown on every
    ''' call rather than rebuilt.
    ''' </summary>
    Private NewMenu As dlgMainMenu = New dlgMainMenu(dlgMainMenu.Programs.Professional)
    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind DoWork and RunWorkerCompleted; UpdateSkin
    ''' checks IsBusy so RunWorkerAsync is only called while no save is running.
    ''' </summary>
    Private WithEvents UpdatUserWorker As System.ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The skin last picked while UpdatUserWorker was busy; stored when that save ends.
    ''' </summary>
    Private PendingSkin As String
    ''' <summary>
    ''' Raised by itmClose with this form as sender; the form does not close itself, so what closing
    ''' means is left to whoever handles the event.
    ''' </summary>
    Public Event Close_Click(ByVal sender As Object)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The gallery setup needs the designer-built ribbon controls, so it must follow
        ' InitializeComponent.
        InitSkinGallery()
        InitContactGallery()
        InitPropertyGallery()

    End Sub

    ''' <summary>
    ''' Shows the open dialog modally and, on OK with a selection, opens that item's ListForm; each
    ''' of the four item types exposes ListForm on its own, hence one cast per type.
    ''' </summary>
    Private Sub OpenMenuItems()
        If OpenMenu.ShowDialog = Windows.Forms.DialogResult.OK Then

            If OpenMenu.SelectedItem() Is Nothing Then
                Exit Sub
            End If

            ' Cursor.Current lasts only until the UI thread next pumps messages, so it marks the
            ' synchronous work of building and showing the list.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim ListForm As Form
            ' Select Case True runs the first Case whose TypeOf test is true; a selection of none
            ' of these four types matches no branch, so nothing opens and only the cursor changes.
            Select Case True

                Case TypeOf OpenMenu.SelectedItem() Is MenuItem
                    Dim oMenuItem As MenuItem = OpenMenu.SelectedItem
                    ListForm = oMenuItem.ListForm
                    ' Using this form's own MdiParent makes the list a sibling of frmMain in the
                    ' same MDI container; if frmMain has no MdiParent, the list opens as a
                    ' top-level window.
                    ListForm.MdiParent = Me.MdiParent
                    ListForm.Show()
                    oMenuItem = Nothing
                    ListForm = Nothing

                Case TypeOf OpenMenu.SelectedItem Is TemplateItem
                    Dim oTemplateItem As TemplateItem = OpenMenu.SelectedItem
                    ListForm = oTemplateItem.ListForm
                    ListForm.MdiParent = Me.MdiParent
                    ListForm.Show()
                    oTemplateItem = Nothing
                    ListForm = Nothing

                Case TypeOf OpenMenu.SelectedItem Is MenuListItem
                    Dim oMenuItem As MenuListItem = OpenMenu.SelectedItem
                    ListForm = oMenuItem.ListForm
                    ListForm.MdiParent = Me.MdiParent
                    ListForm.Show()
                    oMenuItem = Nothing
                    ListForm = Nothing

                Case TypeOf OpenMenu.SelectedItem Is MenuScriptItem
                    Dim oMenuItem As MenuScriptItem = OpenMenu.SelectedItem
                    ListForm = oMenuItem.ListForm
                    ListForm.MdiParent = Me.MdiParent
                    ListForm.Show()
                    oMenuItem = Nothing
                    ListForm = Nothing
            End Select

            System.Windows.Forms.Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Mirrors OpenMenuItems with the NewMenu dialog, but calls NewDetail on the chosen item
    ''' instead of opening its list.
    ''' </summary>
    Private Sub NewMenuItems()
        If NewMenu.ShowDialog = Windows.Forms.DialogResult.OK Then

            If NewMenu.SelectedItem() Is Nothing Then
                Exit Sub
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Select Case True

                Case TypeOf NewMenu.SelectedItem() Is MenuItem
                    Dim oMenuItem As MenuItem = NewMenu.SelectedItem
                    oMenuItem.NewDetail()
                    oMenuItem = Nothing

                Case TypeOf NewMenu.SelectedItem Is TemplateItem
                    Dim oTemplateItem As TemplateItem = NewMenu.SelectedItem
                    oTemplateItem.NewDetail()
                    oTemplateItem = Nothing

                Case TypeOf NewMenu.SelectedItem Is MenuListItem
                    Dim oMenuItem As MenuListItem = NewMenu.SelectedItem
                    oMenuItem.NewDetail()
                    oMenuItem = Nothing

                Case TypeOf NewMenu.SelectedItem Is MenuScriptItem
                    Dim oMenuItem As MenuScriptItem = NewMenu.SelectedItem
                    oMenuItem.NewDetail()
                    oMenuItem = Nothing
            End Select

            System.Windows.Forms.Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        RaiseEvent Close_Click(Me)
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick

        NewMenuItems()

    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick

        OpenMenuItems()

    End Sub


    ''' <summary>
    ''' Adds one gallery item per MenuItem in OpenMenu.PropertyItemCollection, all into group 0; the
    ''' caption is later passed to PropertyMenuItem to find the item again.
    ''' </summary>
    Private Sub InitPropertyGallery()

        Dim oMenuItem As MenuItem
        Dim oGalleryItem As DevExpress.XtraBars.Ribbon.GalleryItem

        For Each oMenuItem In OpenMenu.PropertyItemCollection

            oGalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
            ' Groups(0) must already exist in the designer-built gallery, or this line throws.
            rgbiProperties.Gallery.Groups(0).Items.Add(oGalleryItem)

            oGalleryItem.Caption = oMenuItem.Text
            ' A 70×70 image with a 2-pixel inset for the ribbon strip and a 90×90 image with a
            ' 5-pixel inset for hover; the dropdown later shows the hover image.
            oGalleryItem.Image = GetItemMenuImage(70, 70, 2, oMenuItem)
            oGalleryItem.HoverImage = GetItemMenuImage(90, 90, 5, oMenuItem)
            oGalleryItem.Caption = oMenuItem.Text
            oGalleryItem.Hint = oMenuItem.Text
        Next

    End Sub


    ''' <summary>
    ''' CreateFrom copies the items into the popup, and the loop sets each popup item's Image to its
    ''' 90×90 HoverImage. ImageSize then fixes the display at 70×70 in three columns. Only group 0
    ''' is walked, because InitPropertyGallery fills only that group.
    ''' </summary>
    Private Sub rgbiProperties_GalleryInitDropDownGallery(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.InplaceGalleryEventArgs) Handles rgbiProperties.GalleryInitDropDownGallery

        e.PopupGallery.CreateFrom(rgbiProperties.Gallery)
        e.PopupGallery.AllowFilter = True
        e.PopupGallery.ShowItemText = True
        e.PopupGallery.ShowGroupCaption = True
        e.PopupGallery.AllowHoverImages = True
        Dim gl As DevExpress.XtraBars.Ribbon.GalleryItem
        For Each gl In e.PopupGallery.Groups(0).Items
            gl.Image = gl.HoverImage
        Next
        e.PopupGallery.ColumnCount = 3
        e.PopupGallery.ImageSize = New Size(70, 70)

    End Sub


    Private Sub rgbiProperties_GalleryItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiProperties.GalleryItemClick

        ' The lookup key is the caption set in InitPropertyGallery; if no item matches, the
        ' handler returns before the cursor is changed.
        Dim oMenuItem As MenuItem = OpenMenu.PropertyMenuItem(e.Item.Caption)
        If oMenuItem Is Nothing Then
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim ListForm As Form = oMenuItem.ListForm
        ListForm.MdiParent = Me.MdiParent
        ListForm.Show()
        oMenuItem = Nothing
        ListForm = Nothing

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' The caption button opens the full open dialog, not one limited to properties.
    ''' </summary>
    Private Sub rpgProperties_CaptionButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rpgProperties.CaptionButtonClick

        OpenMenuItems()

    End Sub

    ''' <summary>
    ''' Same scheme as InitPropertyGallery, but reads ContactItemCollection into rgbiContacts, and
    ''' rgbiContacts_GalleryItemClick resolves clicks through ContactMenuItem.
    ''' </summary>
    Private Sub InitContactGallery()

        Dim oMenuItem As MenuItem
        Dim oGalleryItem As DevExpress.XtraBars.Ribbon.GalleryItem

        For Each oMenuItem In OpenMenu.ContactItemCollection

            oGalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
            rgbiContacts.Gallery.Groups(0).Items.Add(oGalleryItem)

            oGalleryItem.Caption = oMenuItem.Text
            oGalleryItem.Image = GetItemMenuImage(70, 70, 2, oMenuItem)
            oGalleryItem.HoverImage = GetItemMenuImage(90, 90, 5, oMenuItem)
            oGalleryItem.Caption = oMenuItem.Text
            oGalleryItem.Hint = oMenuItem.Text
        Next

    End Sub

    ''' <summary>
    ''' Returns a fresh Bitmap per call, so the strip and hover images never share one object. When
    ''' the list holds the key, the copy keeps the list image's own size and width and height are
    ''' not applied. In that case only indent shapes the bounds below.
    ''' </summary>
    Private Function GetItemMenuImage(ByVal width As Integer, ByVal height As Integer, ByVal indent As Integer,
                    ByVal Item As MenuItem) As Bitmap

        ' A new Bitmap is built from the list image, so each gallery item gets its own bitmap; a key
        ' with no image in the list gets a blank bitmap of the gallery size.
        Dim image As Bitmap = If(Item.ImageList Is Nothing OrElse Not Item.ImageList.Images.ContainsKey(Item.ImageKey), New Bitmap(width, height), New Bitmap(Item.ImageList.Images(Item.ImageKey)))
        ' Using disposes the Graphics and cache before returning, while the bitmap itself is
        ' handed to the gallery item.
        Using gr As Graphics = System.Drawing.Graphics.FromImage(image), cache As New GraphicsCache(gr)
            Dim info As New StyleObjectInfoArgs(cache)

            info.Bounds = New System.Drawing.Rectangle(0, 0, width, height)
            ' Same inset rule as GetSkinImage: for 70×70 with indent 2 the inner rectangle is (2,
            ' 2, 66, 66).
            info.Bounds = New System.Drawing.Rectangle(indent, indent, width - indent * 2, height - indent * 2)
        End Using

        Return image

    End Function

    Private Sub rgbiContacts_GalleryInitDropDownGallery(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.InplaceGalleryEventArgs) Handles rgbiContacts.GalleryInitDropDownGallery

        ' Same popup setup as the property dropdown: three columns, filter on, each popup item's
        ' Image taken from its larger hover image.
        e.PopupGallery.CreateFrom(rgbiContacts.Gallery)
        e.PopupGallery.AllowFilter = True
        e.PopupGallery.ShowItemText = True
        e.PopupGallery.ShowGroupCaption = True
        e.PopupGallery.AllowHoverImages = True
        Dim gl As DevExpress.XtraBars.Ribbon.GalleryItem
        For Each gl In e.PopupGallery.Groups(0).Items
            gl.Image = gl.HoverImage
        Next
        e.PopupGallery.ColumnCount = 3
        e.PopupGallery.ImageSize = New Size(70, 70)

    End Sub


    Private Sub rgbiContacts_GalleryItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiContacts.GalleryItemClick

        ' Caption lookup as for properties; a caption with no matching contact item exits without
        ' opening anything.
        Dim oMenuItem As MenuItem = OpenMenu.ContactMenuItem(e.Item.Caption)
        If oMenuItem Is Nothing Then
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim ListForm As Form = oMenuItem.ListForm
        ListForm.MdiParent = Me.MdiParent
        ListForm.Show()
        oMenuItem = Nothing
        ListForm = Nothing

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub


    Private Sub rpgContacts_CaptionButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs) Handles rpgContacts.CaptionButtonClick

        ' Like the property caption button, this opens the general open dialog.
        OpenMenuItems()

    End Sub

    ''' <summary>
    ''' One SimpleButton is reused: its skin is switched to each installed skin in turn before the
    ''' previews are drawn, so each image shows that skin. Names containing "Office" go to group 1
    ''' and all others to group 0; IndexOf here is case-sensitive.
    ''' </summary>
    Private Sub InitSkinGallery()

        Dim SimpleButton1 As New DevExpress.XtraEditors.SimpleButton
        Dim oContainer As SkinContainer
        Dim index As Integer
        For Each oContainer In SkinManager.Default.Skins
            SimpleButton1.LookAndFeel.SetSkinStyle(oContainer.SkinName)
            Dim gallItem As New DevExpress.XtraBars.Ribbon.GalleryItem
            index = 0
            If oContainer.SkinName.IndexOf("Office") > -1 Then index = 1
            rgbiSkins.Gallery.Groups(index).Items.Add(gallItem)
            gallItem.Caption = oContainer.SkinName
            ' A 32×17 preview with a 2-pixel inset for the strip and a 70×36 preview with a
            ' 5-pixel inset for hover; the dropdown's ImageSize matches the hover size.
            gallItem.Image = GetSkinImage(SimpleButton1, 32, 17, 2)
            gallItem.HoverImage = GetSkinImage(SimpleButton1, 70, 36, 5)
            gallItem.Caption = oContainer.SkinName
            gallItem.Hint = oContainer.SkinName
            ' Hides group 1 of the inplace gallery; it sits inside the loop, so it is reapplied on
            ' every pass and needs group 1 to exist.
            rgbiSkins.Gallery.Groups(1).Visible = False
        Next

    End Sub

    ''' <summary>
    ''' Draws with the button's current LookAndFeel painters, so the caller must set the skin first.
    ''' The group panel and border fill the whole bitmap, then the button is drawn inside the inset.
    ''' For 70×36 with indent 5 that inset is (5, 5, 60, 26).
    ''' </summary>
    Private Function GetSkinImage(ByVal button As SimpleButton, ByVal width As Integer, ByVal height As Integer, ByVal indent As Integer) As Bitmap
        Dim image As New Bitmap(width, height)
        Using gr As Graphics = Graphics.FromImage(image), cache As New GraphicsCache(gr)
            Dim info As New StyleObjectInfoArgs(cache)
            info.Bounds = New System.Drawing.Rectangle(0, 0, width, height)
            button.LookAndFeel.Painter.GroupPanel.DrawObject(info)
            button.LookAndFeel.Painter.Border.DrawObject(info)
            info.Bounds = New System.Drawing.Rectangle(indent, indent, width - indent * 2, height - indent * 2)
            button.LookAndFeel.Painter.Button.DrawObject(info)
        End Using
        Return image
    End Function


    Private Sub rgbiSkins_GalleryInitDropDownGallery(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.InplaceGalleryEventArgs) Handles rgbiSkins.GalleryInitDropDownGallery

        ' Unlike the contact and property dropdowns, this walks every group, turns hover and
        ' filtering off, and lays out two columns at the 70×36 hover-preview size.
        e.PopupGallery.CreateFrom(rgbiSkins.Gallery)
        e.PopupGallery.AllowFilter = False
        e.PopupGallery.ShowItemText = True
        e.PopupGallery.ShowGroupCaption = True
        e.PopupGallery.AllowHoverImages = False
        Dim gr As DevExpress.XtraBars.Ribbon.GalleryItemGroup
        For Each gr In e.PopupGallery.Groups
            Dim gl As DevExpress.XtraBars.Ribbon.GalleryItem
            For Each gl In gr.Items
                gl.Image = gl.HoverImage
            Next
        Next
        e.PopupGallery.ColumnCount = 2
        e.PopupGallery.ImageSize = New Size(70, 36)

    End Sub

    Private Sub rgbiSkins_GalleryItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiSkins.GalleryItemClick

        ' The caption is the skin name itself, set in InitSkinGallery.
        UpdateSkin(e.Item.Caption)

    End Sub

    ''' <summary>
    ''' Three cases. A busy worker: remember and apply. A change from the stored skin: store it,
    ''' start a save and apply it. The same skin as stored: nothing happens. Example: while stored
    ''' skin B is still saving, picking A sets PendingSkin to A and shows A. When the save ends,
    ''' UpdateSkin(A) runs with the worker free, finds A differs from B, and saves A. With several
    ''' picks during one save, only the last is kept.
    ''' </summary>
    Private Sub UpdateSkin(ByVal value As String)
        Try

            If UpdatUserWorker.IsBusy Then
                ' While an earlier save still runs, the skin is applied now and stored when that
                ' save ends (UpdatUserWorker_RunWorkerCompleted).
                PendingSkin = value
                DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(value)

            ElseIf CurrentUser.GetCurrentUser.UserSkin <> value Then
                ' Set before the worker starts, so the save in DoWork runs after the new value is
                ' in place.
                CurrentUser.GetCurrentUser.UserSkin = value

                ' The worker is not busy here, so RunWorkerAsync starts a new save; any other
                ' exception lands in the catch below.
                UpdatUserWorker.RunWorkerAsync()

                DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(value)

            End If

        Catch ex As Exception

            ' Shows the full exception text for anything thrown while starting the save or
            ' applying the skin.
            XtraMessageBox.Show(ex.ToString, "Window Look and Feel Error")

        End Try

    End Sub


    Private Sub itmSearchBuyer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSearchBuyer.ItemClick

        ' Each click builds a new search form, so repeated clicks open several copies side by side
        ' as siblings in the MDI container.
        Dim oBuyerForm As New frmBuyerSearch

        oBuyerForm.MdiParent = Me.MdiParent
        oBuyerForm.Show()

    End Sub

    Private Sub itmSearchLenders_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSearchLenders.ItemClick

        Dim oLenderForm As New frmLenderSearch

        oLenderForm.MdiParent = Me.MdiParent
        oLenderForm.Show()

    End Sub

    Private Sub itmSearchProperties_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSearchProperties.ItemClick

        Dim oPropForm As New frmPropertySearch

        oPropForm.MdiParent = Me.MdiParent
        oPropForm.Show()

    End Sub


    Private Sub itmSearchSellers_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSearchSellers.ItemClick

        Dim oSellerForm As New frmSellerSearch


        oSellerForm.MdiParent = Me.MdiParent
        oSellerForm.Show()

    End Sub


    Private Sub itmArea_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmArea.ItemClick

        Dim oAreaForm As New frmAreaList

        oAreaForm.MdiParent = Me.MdiParent
        oAreaForm.Show()

    End Sub

    Private Sub itmUsers_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmUsers.ItemClick

        ' Unlike the other buttons, this dialog is modal and is not placed in the MDI container.
        Dim oUserForm As New dlgCurrentUser
        oUserForm.ShowDialog()

        oUserForm = Nothing

    End Sub

    Private Sub itmReminders_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminders.ItemClick

        Dim oScheduleForm As New frmSchedule

        oScheduleForm.MdiParent = Me.MdiParent
        oScheduleForm.Show()

    End Sub

    Private Sub itmMailCampaigns_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMailCampaigns.ItemClick

        Dim oMailCampaignsForm As New frmMailCampaignList

        oMailCampaignsForm.MdiParent = Me.MdiParent
        oMailCampaignsForm.Show()

    End Sub

    Private Sub itmScheduledLetters_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduledLetters.ItemClick

        Dim oScheduledLettersForm As New frmMailingSchedule

        oScheduledLettersForm.MdiParent = Me.MdiParent
        oScheduledLettersForm.Show()

    End Sub

    Private Sub itmBackupData_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBackupData.ItemClick

        ' Each click builds a new SqlClient Database object; the backup itself is left to
        ' Database.BackupData.
        Dim oDatabase As New Database(Database.DatabaseType.SqlClient)

        oDatabase.BackupData()

    End Sub

    Private Sub itmRestoreData_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRestoreData.ItemClick

        ' Mirrors the backup handler but calls RestoreData.
        Dim oDatabase As New Database(Database.DatabaseType.SqlClient)

        oDatabase.RestoreData()

    End Sub

    ''' <summary>
    ''' Runs off the UI thread and saves the current user's User entity. Exceptions are caught here,
    ''' so RunWorkerCompleted always runs without an error to inspect.
    ''' </summary>
    Private Sub UpdateUserWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles UpdatUserWorker.DoWork
        Try
            Database.SaveEntity(CurrentUser.GetCurrentUser.User)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "User Save Error")
        End Try
    End Sub

    ''' <summary>
    ''' Runs after IsBusy has gone false, so the replayed UpdateSkin takes the save branch when the
    ''' pending skin differs from the stored one.
    ''' </summary>
    Private Sub UpdatUserWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles UpdatUserWorker.RunWorkerCompleted
        If PendingSkin IsNot Nothing Then
            Dim value As String = PendingSkin
            ' Cleared before the call, so the pick is replayed once and a new pick made during the
            ' next save can set it again.
            PendingSkin = Nothing
            UpdateSkin(value)
        End If
    End Sub

    Private Sub ClientPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ClientPanel.Paint

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A user with no stored skin keeps the designer's default look and feel; otherwise the
        ' saved skin is applied before the form is first shown.
        If CurrentUser.GetCurrentUser.UserSkin IsNot Nothing Then

            DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(CurrentUser.GetCurrentUser.UserSkin)

        End If

    End Sub

End Class
