' Edits one property lead and its related notes, files, liens, pictures, repairs and reminders on
' a ribbon form whose panels are stacked and chosen by title. Constructors set the lead, restore
' the main panel's layout, bind the lead's child collections to the panels, then attach removal
' trackers so rows removed in a panel are remembered for deletion. Save copies panel values back
' onto the lead, queues dirty rows and tracked removals into one UnitOfWork2, commits it through
' Database, then Clear starts a fresh unit of work and empties the trackers. Most ribbon handlers
' just forward to the panel that owns the action. When the host sets SaveEntity_Click,
' DeleteEntity_Click, NewEntity_Click or Close_Click, those callbacks run before or instead of the
' default step.
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class frmRehabProperty
    Inherits frmDetail

#Region "Class Memebers"

    ''' <summary>
    ''' The lead every panel and Save read and write; only the constructors assign it.
    ''' </summary>
    Protected PropertyLead As EntityClasses.PropertyleadEntity
    ''' <summary>
    ''' Collects saves and deletes until Save commits it. If Save throws before Clear, this same
    ''' unit of work, with whatever was already queued, is reused on the next Save.
    ''' </summary>
    Private uow As New UnitOfWork2

    ''' <summary>
    ''' Filled by LLBLGen as entities are removed from the matching lead collection (see
    ''' SetTracker), so Save can queue them for deletion. Clear empties them rather than replacing
    ''' them, which keeps them attached to the collections.
    ''' </summary>
    Private NoteTracker As New Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.NoteEntity)
    Private FileTracker As New Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.FileEntity)
    Private LienTracker As New Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.LienEntity)
    Private PictureTracker As New Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.PropertypictureEntity)
    Private RepairTracker As New Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.RepairEntity)
    Private ReminderTracker As New Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.ReminderEntity)

#End Region

#Region "Constructor"

    ''' <summary>
    ''' For a lead that is not yet saved. Unlike the other constructor, SetFields is not called, so
    ''' no child collections are handed to the panels here.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        InitializeComponent()

        Me.PropertyLead = New Data.EntityClasses.PropertyleadEntity

        Me.SetLayout()

        Me.SetTracker()
    End Sub

    ''' <summary>
    ''' For an existing or caller-built lead. SetFields refetches it from the database when it is
    ''' not new.
    ''' </summary>
    Public Sub New(ByVal value As EntityClasses.PropertyleadEntity)

        MyBase.New()

        InitializeComponent()

        Me.PropertyLead = value

        Me.SetLayout()
        Me.SetFields()

        ' Runs after SetFields, so the trackers are attached to the collections as they stand once
        ' GetRehabData has run.
        Me.SetTracker()
    End Sub

#End Region

#Region "Private Members"
    ''' <summary>
    ''' Each removal from these six collections lands in the matching tracker instead of being lost,
    ''' which is what lets Save delete it.
    ''' </summary>
    Private Sub SetTracker()

        Me.PropertyLead.Note.RemovedEntitiesTracker = Me.NoteTracker
        Me.PropertyLead.File.RemovedEntitiesTracker = Me.FileTracker
        Me.PropertyLead.Lien.RemovedEntitiesTracker = Me.LienTracker
        Me.PropertyLead.Propertypicture.RemovedEntitiesTracker = Me.PictureTracker
        Me.PropertyLead.Repair.RemovedEntitiesTracker = Me.RepairTracker
        ' Reminders are tracked on the many-to-many reminder collection, while Save queues saves
        ' from the Propertyreminder link collection.
        Me.PropertyLead.ReminderCollectionViaPropertyreminder.RemovedEntitiesTracker = Me.ReminderTracker
    End Sub
    ''' <summary>
    ''' Pairs with SaveLayout in FormClosing, so the information panel reopens as the user left it.
    ''' </summary>
    Private Sub SetLayout()

        Me.UiPropertyInformation1.RestoreLayout()

    End Sub

    ''' <summary>
    ''' Called after a committed save and on refresh. A new unit of work drops work that was already
    ''' committed, and emptying the trackers stops the same removed rows from being deleted again.
    ''' </summary>
    Private Sub Clear()

        Me.uow = New UnitOfWork2()


        Me.NoteTracker.Clear()
        Me.FileTracker.Clear()

        Me.NoteTracker.Clear()
        Me.FileTracker.Clear()
        Me.LienTracker.Clear()
        Me.PictureTracker.Clear()
        Me.RepairTracker.Clear()
        Me.ReminderTracker.Clear()

    End Sub

    ''' <summary>
    ''' Stores the information panel layout for the next RestoreLayout.
    ''' </summary>
    Private Sub frmProperty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.UiPropertyInformation1.SaveLayout()

    End Sub


#End Region

#Region "Overrides Members"
    ''' <summary>
    ''' Passes the base form's page-selection event to the overridable SelectionPage.
    ''' </summary>
    Private Sub frmProperty_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        Me.SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' Titles must match exactly. An unknown title changes nothing, and the panel already in front
    ''' stays visible.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)

        Select Case Title
            Case "Home"
                Me.UiPropertyInformation1.BringToFront()

            Case "Pictures"
                Me.UiPropertyPicture1.BringToFront()

            Case "Liens"
                Me.UiLienList1.BringToFront()

            Case "Attached Files"
                Me.UiFiles1.BringToFront()

            Case "Notes"
                Me.UiNotes1.BringToFront()

            Case "Repairs"
                Me.UiRepairTimeline1.BringToFront()

            Case "Reminders"
                Me.UiSchedule1.BringToFront()

        End Select
    End Sub
    ''' <summary>
    ''' Loads lead values into the information panel and hands the child collections to their
    ''' panels. The collections are passed by reference, so panel edits change the lead directly and
    ''' Save later finds them.
    ''' </summary>
    Protected Overrides Sub SetFields()

        'get fresh data from DB
        If Me.PropertyLead.IsNew = False Then
            ' New leads skip the fetch because they have no database row yet.
            Data.Builder.PropertyLeadBuilder.GetRehabData(Me.PropertyLead)
        End If

        With Me.UiPropertyInformation1
            .PropertyStatus = Me.PropertyLead.Status
            .PropertyStyle = Me.PropertyLead.Style
            .PropertyType = Me.PropertyLead.Propertytype
            .Address = Me.PropertyLead.Address
            .City = Me.PropertyLead.City
            .State = Me.PropertyLead.State
            .Zip = Me.PropertyLead.Zip
            .County = Me.PropertyLead.County
            ' Area is shown by name only. A change comes back as an entity through Area_Changed,
            ' not through Save.
            .Area = Me.PropertyLead.Areaname
            .Insurance = Me.PropertyLead.Insurance
            .Taxes = Me.PropertyLead.Taxes
            .TaxAssessment = Me.PropertyLead.Taxassessedvalue
            .Year = Me.PropertyLead.Yearbuilt
            .Beds = Me.PropertyLead.Beds
            .Baths = Me.PropertyLead.Baths
            .TotalRooms = Me.PropertyLead.Totalrooms
            .WindowQuantity = Me.PropertyLead.Windowqty
            .InteriorDoors = Me.PropertyLead.Doorqty
            .GarageDoorQuantity = Me.PropertyLead.Garagedoorqty
            .SquareFeet = Me.PropertyLead.Squarefeet
            .LotSize = Me.PropertyLead.Lotsize
            .Heating = Me.PropertyLead.Heating
            .Cooling = Me.PropertyLead.Cooling
            .Foundation = Me.PropertyLead.Foundation
            .Exterior = Me.PropertyLead.Exterior
            .Garage = Me.PropertyLead.Garage
            .LockBoxCode = Me.PropertyLead.Lockboxcode
            .ModuleType = Me.PropertyLead.Module
            .AssessorNumber = Me.PropertyLead.AssessorNumber
            .Equity = Me.PropertyLead.Equity
            .FMV = Me.PropertyLead.Fmv
        End With

        ' The reminders panel gets no collection here. New reminders reach the lead through
        ' UiSchedule1_NewReminder_Click.
        Me.UiNotes1.Notes = Me.PropertyLead.Note
        Me.UiFiles1.DocumentList = Me.PropertyLead.File
        Me.UiLienList1.Entities = Me.PropertyLead.Lien
        Me.UiPropertyPicture1.Pictures = Me.PropertyLead.Propertypicture

        Me.UiRepairTimeline1.PropertyRepairs = Me.PropertyLead.Repair

    End Sub

    ''' <summary>
    ''' Order: set a default module, queue dirty children, queue tracked deletes, copy panel values
    ''' to the lead, queue the lead, notify the host, commit, reset. Any exception is shown and
    ''' swallowed, so Clear does not run and the lead keeps its edited values.
    ''' </summary>
    Public Sub Save()
        Try

            ' A blank module (in VB, Nothing also compares equal to "") gets the real estate
            ' module name. It is written into the panel so the copy-back below stores it on the
            ' lead.
            If UiPropertyInformation1.ModuleType = "" Then
                Me.UiPropertyInformation1.ModuleType = Data.Builder.PropertyModuleTypes.GetModuleName(Data.Builder.PropertyModuleTypes.Modules.RealEstate)
            End If

            ' DirtyEntities.Count is only a quick gate. Each row is still checked with IsDirty so
            ' unchanged rows are not queued. Notes and pictures use the two-argument overload with
            ' refetch on.
            If Me.PropertyLead.Note.DirtyEntities.Count > 0 Then
                Dim NoteDirtyEntities As EntityClasses.NoteEntity
                For Each NoteDirtyEntities In Me.PropertyLead.Note
                    If NoteDirtyEntities.IsDirty Then
                        Me.uow.AddForSave(NoteDirtyEntities, True)
                    End If
                Next NoteDirtyEntities
                NoteDirtyEntities = Nothing
            End If

            If Me.PropertyLead.Propertypicture.DirtyEntities.Count > 0 Then
                Dim PicDirtyEntities As EntityClasses.PropertypictureEntity
                For Each PicDirtyEntities In Me.PropertyLead.Propertypicture
                    If PicDirtyEntities.IsDirty Then
                        Me.uow.AddForSave(PicDirtyEntities, True)
                    End If
                Next PicDirtyEntities
                PicDirtyEntities = Nothing
            End If

            If Me.PropertyLead.File.DirtyEntities.Count > 0 Then
                Dim FileDirtyEntities As EntityClasses.FileEntity
                For Each FileDirtyEntities In Me.PropertyLead.File
                    If FileDirtyEntities.IsDirty Then
                        ' Files, liens, offers, repairs and reminder links use the overload with
                        ' no restriction, refetch on and a recursive save.
                        Me.uow.AddForSave(FileDirtyEntities, Nothing, True, True)
                    End If
                Next FileDirtyEntities
                FileDirtyEntities = Nothing
            End If

            If Me.PropertyLead.Lien.DirtyEntities.Count > 0 Then
                Dim LienDirtyEntities As EntityClasses.LienEntity
                For Each LienDirtyEntities In Me.PropertyLead.Lien
                    If LienDirtyEntities.IsDirty Then
                        Me.uow.AddForSave(LienDirtyEntities, Nothing, True, True)
                    End If
                Next LienDirtyEntities
                LienDirtyEntities = Nothing
            End If

            ' Purchase offers are saved when dirty even though no panel on this form binds them.
            ' Changes made elsewhere to the same lead object are still written.
            If Me.PropertyLead.Purchaseoffer.DirtyEntities.Count > 0 Then
                Dim PurDirtyEntities As EntityClasses.PurchaseofferEntity
                For Each PurDirtyEntities In Me.PropertyLead.Purchaseoffer
                    If PurDirtyEntities.IsDirty Then
                        Me.uow.AddForSave(PurDirtyEntities, Nothing, True, True)
                    End If
                Next PurDirtyEntities
                PurDirtyEntities = Nothing
            End If

            If Me.PropertyLead.Repair.DirtyEntities.Count > 0 Then
                Dim RepairEntity As EntityClasses.RepairEntity
                For Each RepairEntity In Me.PropertyLead.Repair
                    If RepairEntity.IsDirty Then
                        Me.uow.AddForSave(RepairEntity, Nothing, True, True)
                    End If
                Next RepairEntity
                RepairEntity = Nothing
            End If

            ' Holds the link rows made by UiSchedule1_NewReminder_Click. The recursive save also
            ' lets the related reminder be written with each link.
            If Me.PropertyLead.Propertyreminder.DirtyEntities.Count > 0 Then
                Dim ReminderEntity As EntityClasses.PropertyreminderEntity
                For Each ReminderEntity In Me.PropertyLead.Propertyreminder
                    If ReminderEntity.IsDirty Then
                        Me.uow.AddForSave(ReminderEntity, Nothing, True, True)
                    End If
                Next ReminderEntity
                ReminderEntity = Nothing
            End If

            ' Deletes are queued only for non-empty trackers. An empty tracker adds nothing to the
            ' unit of work.
            If Me.ReminderTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.ReminderTracker)
            If Me.NoteTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.NoteTracker)
            If Me.FileTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.FileTracker)
            If Me.LienTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.LienTracker)
            If Me.PictureTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.PictureTracker)
            If Me.RepairTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.RepairTracker)

            ' Area name, window count, interior door count and garage door count are not copied
            ' here. They reach the lead through the panel's change events below.
            With Me.UiPropertyInformation1
                Me.PropertyLead.Status = .PropertyStatus
                Me.PropertyLead.Style = .PropertyStyle
                Me.PropertyLead.Propertytype = .PropertyType
                Me.PropertyLead.Address = .Address
                Me.PropertyLead.City = .City
                Me.PropertyLead.State = .State
                Me.PropertyLead.Zip = .Zip
                Me.PropertyLead.County = .County
                Me.PropertyLead.Insurance = .Insurance
                Me.PropertyLead.Taxes = .Taxes
                Me.PropertyLead.Taxassessedvalue = .TaxAssessment
                Me.PropertyLead.Yearbuilt = .Year
                Me.PropertyLead.Beds = .Beds
                Me.PropertyLead.Baths = .Baths
                Me.PropertyLead.Totalrooms = .TotalRooms
                Me.PropertyLead.Squarefeet = .SquareFeet
                Me.PropertyLead.Lotsize = .LotSize
                Me.PropertyLead.Heating = .Heating
                Me.PropertyLead.Cooling = .Cooling
                Me.PropertyLead.Foundation = .Foundation
                Me.PropertyLead.Exterior = .Exterior
                Me.PropertyLead.Garage = .Garage
                Me.PropertyLead.Lockboxcode = .LockBoxCode
                Me.PropertyLead.Module = .ModuleType
                Me.PropertyLead.AssessorNumber = .AssessorNumber
                Me.PropertyLead.Equity = .Equity
                Me.PropertyLead.Fmv = .FMV
            End With

            ' A new lead with assigned fields is dirty and gets inserted. An unchanged existing
            ' lead is skipped, though its children are still saved.
            If Me.PropertyLead.IsDirty Then
                Me.uow.AddForSave(Me.PropertyLead, Nothing, True, True)
            End If


            ' The host sees the lead before the commit. An exception thrown here stops the save
            ' and is reported by the Catch below.
            If Me.SaveEntity_Click IsNot Nothing Then
                Me.SaveEntity_Click(Me.PropertyLead)
            End If

            Database.SaveUnitOfWork(Me.uow)

            ' Runs only after a successful commit, so a failed save can be retried with the same
            ' queued work.
            Me.Clear()

        Catch ex As Exception
            ' Shows the full exception text, stack trace included.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Property Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' The file actions below only forward to the files panel, which owns the selection and
    ''' dialogs.
    ''' </summary>
    Private Sub itmFileDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        Me.UiFiles1.DeleteSelected()
    End Sub

    Private Sub itmFileNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        Me.UiFiles1.NewFile()
    End Sub

    Private Sub itmFileOpenContent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
        Me.UiFiles1.OpenFile()
    End Sub

    Private Sub itmFileSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        Me.UiFiles1.SaveAs()
    End Sub


    ''' <summary>
    ''' Image actions act on the picture panel's current image.
    ''' </summary>
    Private Sub itmImageDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageDelete.ItemClick
        Me.UiPropertyPicture1.DeleteImage()
    End Sub

    Private Sub itmImageLoad_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageLoad.ItemClick
        Me.UiPropertyPicture1.LoadImage()
    End Sub

    Private Sub itmImageNext_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageNext.ItemClick
        Me.UiPropertyPicture1.NextPict()
    End Sub

    Private Sub itmImagePrev_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImagePrev.ItemClick
        Me.UiPropertyPicture1.PrevPict()
    End Sub

    ''' <summary>
    ''' Removing liens here lands them in LienTracker for deletion on the next Save.
    ''' </summary>
    Private Sub itmLienDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienDelete.ItemClick
        Me.UiLienList1.DeleteEntities()
    End Sub

    Private Sub itmLienNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienNew.ItemClick
        Me.UiLienList1.NewEntity()
    End Sub

    Private Sub itmLienOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienOpen.ItemClick
        Me.UiLienList1.OpenEntity()
    End Sub
    ''' <summary>
    ''' Note removals are recorded in NoteTracker and are deleted only when Save runs.
    ''' </summary>
    Private Sub itmNoteDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        Me.UiNotes1.Delete()
    End Sub

    Private Sub itmNoteNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
        Me.UiNotes1.NewNote()
    End Sub

    Private Sub itmNoteOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteOpen.ItemClick
        Me.UiNotes1.OpenNote()
    End Sub
    Private Sub itmNotePrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
        Me.UiNotes1.PrintNote()
    End Sub
    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        Me.UiNotes1.PrintPreviewNote()
    End Sub
    Private Sub itmPropertyClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyClose.ItemClick
        Me.FormClose()
    End Sub

    ''' <summary>
    ''' A host that set Close_Click, such as a container, decides how the form goes away. Otherwise
    ''' the form closes itself.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Me.Close_Click Is Nothing Then
            Me.Close()
        Else
            Me.Close_Click(Me)
        End If
    End Sub


    ''' <summary>
    ''' The host callback runs before the database delete. If either step throws, the form stays
    ''' open and shows the error.
    ''' </summary>
    Private Sub itmPropertyDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick

        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Property?", "Delete Confirm", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            Try
                If Me.DeleteEntity_Click IsNot Nothing Then
                    Me.DeleteEntity_Click(Me.PropertyLead)
                End If
                Database.DeleteEntity(Me.PropertyLead)
                Me.FormClose()

            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

    Private Sub itmPropertyNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        ' A host that set NewEntity_Click decides how a new lead is shown. Otherwise a rehab form
        ' is opened inside a new container.
        If Me.NewEntity_Click IsNot Nothing Then
            Me.NewEntity_Click(Me)
        Else
            Dim Container As frmContainer
            ' The new form gets its own new lead and its own unit of work, so nothing is shared
            ' with this form.
            Dim LeadForm As New frmRehabProperty(New Data.EntityClasses.PropertyleadEntity)
            Container = New frmContainer(LeadForm)
            LeadForm.CloseClick = AddressOf Container.CloseForm
            Container.Text = "Property"
            LeadForm.Show()
            ' Only the local reference is dropped. The shown form stays alive.
            LeadForm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reloads the lead, then throws away queued work and recorded removals. A note removed but not
    ''' yet saved is therefore not deleted by a later Save.
    ''' </summary>
    Private Sub itmPropertyRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRefresh.ItemClick
        Me.SetFields()
        Me.Clear()
    End Sub

    Private Sub itmPropertySave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertySave.ItemClick

        Me.Save()
    End Sub

    ''' <summary>
    ''' Lien detail forms open in the same MDI parent as this form.
    ''' </summary>
    Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm

        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien"

    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click

        frm.MdiParent = Me.MdiParent
        frm.Text = "Property Note"
    End Sub

    ''' <summary>
    ''' Skips a comparable that is already linked, matching Comparableid to the comparable's key.
    ''' Example: if a link with Comparableid 7 exists, adding comparable 7 returns at once.
    ''' Otherwise one new link row is added to both the lead's and the comparable's collections,
    ''' which ties it to both sides.
    ''' </summary>
    Private Sub UiPropertyComparableList1_AddComparable_Click(ByVal Comparable As Data.EntityClasses.ComparablepropertyEntity)

        'first look to see if the comparable already exist
        For Each comp As Data.EntityClasses.PropertycomparableEntity In Me.PropertyLead.Propertycomparable
            If comp.Comparableid = Comparable.Comparablepropertyid Then
                Return
            End If
        Next comp

        Dim com As New Data.EntityClasses.PropertycomparableEntity
        Me.PropertyLead.Propertycomparable.Add(com)
        Comparable.Propertycomparable.Add(com)
        com = Nothing
    End Sub

    ''' <summary>
    ''' Removes the first link whose Comparableid matches. Exit For is needed because removing from
    ''' a collection while For Each walks it breaks the enumeration.
    ''' </summary>
    Private Sub UiPropertyComparableList1_RemoveComparable_Click(ByVal Comparable As Data.EntityClasses.ComparablepropertyEntity)

        Dim comppro As Data.EntityClasses.PropertycomparableEntity

        For Each comp As Data.EntityClasses.PropertycomparableEntity In Me.PropertyLead.Propertycomparable
            If comp.Comparableid = Comparable.Comparablepropertyid Then
                Me.PropertyLead.Propertycomparable.Remove(comp)
                Exit For
            End If
        Next comp

        comppro = Nothing

    End Sub

    ''' <summary>
    ''' Sets the related area entity, which also carries its key onto the lead.
    ''' </summary>
    Private Sub UiPropertyInformation1_Area_Changed(ByVal value As Data.EntityClasses.AreaEntity) Handles UiPropertyInformation1.Area_Changed
        Me.PropertyLead.Area_ = value
    End Sub

    ''' <summary>
    ''' An empty value leaves Baths unchanged. Save still overwrites Baths from the panel.
    ''' </summary>
    Private Sub UiPropertyInformation1_BathroomQTY_Changed(ByVal value As String) Handles UiPropertyInformation1.BathroomQTY_Changed
        If Me.PropertyLead IsNot Nothing Then
            If Me.PropertyLead IsNot Nothing Then
                If Me.PropertyLead IsNot Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                    Me.PropertyLead.Baths = value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Equity is FMV minus the lien panel's total. Example: FMV 200000 and liens 150000 give 50000.
    ''' An FMV of 0 leaves Equity as it was, and the event's own value is not used.
    ''' </summary>
    Private Sub UiPropertyInformation1_EquityButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.EquityButton_Clicked

        If Me.UiPropertyInformation1.FMV = 0 Then
            Return
        Else
            Me.UiPropertyInformation1.Equity = (Me.UiPropertyInformation1.FMV - Me.UiLienList1.TotalLienAmount)
        End If
    End Sub

    Private Sub UiPropertyInformation1_FMVButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.FMVButton_Clicked

    End Sub

    Private Sub UiPropertyInformation1_GaragDoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.GaragDoorQuantity_Changed
        If Me.PropertyLead IsNot Nothing Then
            Me.PropertyLead.Garagedoorqty = value
        End If
    End Sub

    Private Sub UiPropertyInformation1_IndoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.IndoorQuantity_Changed
        If Me.PropertyLead IsNot Nothing Then
            Me.PropertyLead.Doorqty = value
        End If
    End Sub

    ''' <summary>
    ''' Reads the panel's SquareFeet property rather than the event argument.
    ''' </summary>
    Private Sub UiPropertyInformation1_SquareFeet_Changed(ByVal value As String) Handles UiPropertyInformation1.SquareFeet_Changed
        If Me.PropertyLead IsNot Nothing Then
            Me.PropertyLead.Squarefeet = Me.UiPropertyInformation1.SquareFeet
        End If
    End Sub

    ''' <summary>
    ''' Window and door counts are written only by these events, because Save does not copy them.
    ''' </summary>
    Private Sub UiPropertyInformation1_WindowQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.WindowQuantity_Changed
        If Me.PropertyLead IsNot Nothing Then
            Me.PropertyLead.Windowqty = value
        End If
    End Sub

    ''' <summary>
    ''' Legal description has no panel field. It is edited in a dialog and kept only on OK, and
    ''' Cancel leaves it untouched.
    ''' </summary>
    Private Sub itmLegal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLegal.ItemClick
        With New dlgDescription
            .Title = "Legal Description"
            .Description = Me.PropertyLead.Legal

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.PropertyLead.Legal = .Description
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same dialog pattern as the legal description: Directions changes only when the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub itmDirections_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDirections.ItemClick
        With New dlgDescription
            .Title = "Property Directions"
            .Description = Me.PropertyLead.Directions

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.PropertyLead.Directions = .Description
            End If
        End With

    End Sub

    ''' <summary>
    ''' Removed repairs land in RepairTracker and are deleted on Save.
    ''' </summary>
    Private Sub itmRepairDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairDelete.ItemClick
        Me.UiRepairTimeline1.DeleteRepairs()
    End Sub

    Private Sub itmRepairNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairNew.ItemClick
        Me.UiRepairTimeline1.NewRepair(Me)
    End Sub

    Private Sub itmRepairOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairOpen.ItemClick
        Me.UiRepairTimeline1.OpenRepair()
    End Sub

    ''' <summary>
    ''' Repair detail forms share this form's MDI parent. Unlike liens, their title is left to the
    ''' form.
    ''' </summary>
    Private Sub UiRepairTimeline1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiRepairTimeline1.ShowForm
        frm.MdiParent = Me.MdiParent
    End Sub

    ''' <summary>
    ''' Switches to the Home ribbon page before the information panel's customize mode starts.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        Me.RibbonControl.SelectedPage = Me.rpgHome
        Me.UiPropertyInformation1.Customize()
    End Sub

    ''' <summary>
    ''' Wraps the panel's new reminder in a link row on the lead. Save writes it through the
    ''' Propertyreminder loop.
    ''' </summary>
    Private Sub UiSchedule1_NewReminder_Click(ByVal Reminder As Data.EntityClasses.ReminderEntity) Handles UiSchedule1.NewReminder_Click
        Dim [Rem] As New Data.EntityClasses.PropertyreminderEntity
        [Rem].Reminder_ = Reminder
        Me.PropertyLead.Propertyreminder.Add([Rem])
        [Rem] = Nothing
    End Sub

    ''' <summary>
    ''' The view handlers below only switch the schedule panel's view or printing.
    ''' </summary>
    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        Me.UiSchedule1.ViewDay()
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        Me.UiSchedule1.DeleteReminders()
    End Sub

    Private Sub itmReminderMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        Me.UiSchedule1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderNew.ItemClick
        Me.UiSchedule1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        Me.UiSchedule1.OpenReminder()
    End Sub

    Private Sub itmReminderPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        Me.UiSchedule1.Print()
    End Sub

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        Me.UiSchedule1.PrintPreview()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        Me.UiSchedule1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        Me.UiSchedule1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        Me.UiSchedule1.ViewWorkWeek()
    End Sub

#End Region

End Class
