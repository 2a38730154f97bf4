' Edits one comparable-property entity on a ribbon form whose Home, Pictures and Directions panels
' are raised by page title. A constructor binds the entity and hooks a removal tracker to its
' picture collection; for a passed-in entity, SetFields also copies its fields into the panels.
' Save copies panel values back, queues dirty pictures, removed pictures and the changed entity
' into one unit of work, commits it through Database, then resets the unit of work and tracker.
' Callbacks checked on the base form (SaveEntity_Click, DeleteEntity_Click, NewEntity_Click,
' Close_Click) let a host step into save, delete, new and close.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class frmComparable

    ''' <summary>
    ''' The entity being edited, shared by SetFields, Save, the delete handler and the area handler.
    ''' </summary>
    Protected Comparable As ComparablepropertyEntity
    ''' <summary>
    ''' Collects saves and deletes until Save commits them; Clear replaces it after a commit or
    ''' refresh, dropping anything queued.
    ''' </summary>
    Private uow As New UnitOfWork2
    ''' <summary>
    ''' Holds pictures removed from Comparable.Propertypicture once SetTracker is called; Save
    ''' queues them for deletion.
    ''' </summary>
    Private PictureTracker As New EntityCollection(Of PropertypictureEntity)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' A new entity is bound to the picture panel directly because SetFields is not called
        ' here, so the information and directions panels keep their defaults.
        Comparable = New ComparablepropertyEntity
        UiPropertyPicture1.Pictures = Comparable.Propertypicture
        SetLayout()
        ' Must follow the assignment of Comparable, or removals from its picture collection go
        ' unrecorded.
        SetTracker()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal value As ComparablepropertyEntity)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        Comparable = value
        SetLayout()
        SetFields()
        SetTracker()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub SetTracker()
        ' Removals from the collection land in PictureTracker; if Comparable is ever replaced this
        ' must run again.
        Comparable.Propertypicture.RemovedEntitiesTracker = PictureTracker
    End Sub

    Private Sub SetLayout()
        UiPropertyInformation1.RestoreLayout()
    End Sub

    Private Sub Clear()
        ' A fresh unit of work and an empty tracker keep committed saves and picture deletes from
        ' being submitted a second time.
        uow = New UnitOfWork2
        Me.PictureTracker.Clear()
    End Sub

    Private Sub frmProperty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiPropertyInformation1.SaveLayout()
    End Sub

    Private Sub frmProperty_SelectionPage_Changed(ByVal Title As String) Handles MyBase.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    Protected Overrides Sub SelectionPage(ByVal Title As String)
        ' Titles must match exactly; any other title leaves the current panel in front.
        Select Case Title
            Case "Home"
                UiPropertyInformation1.BringToFront()

            Case "Pictures"
                UiPropertyPicture1.BringToFront()

            Case "Directions"
                UiDirections1.BringToFront()

        End Select
    End Sub

    Protected Overrides Sub SetFields()
        ' New entities skip the builder call and are shown as they stand.
        If Not Comparable.IsNew Then
            ComparableBuilder.GetComparablePropertyData(Comparable)
        End If

        With UiPropertyInformation1
            .PropertyStyle = Comparable.Style
            .PropertyType = Comparable.Propertytype

            .Address = Comparable.Address
            .City = Comparable.City
            .State = Comparable.State
            .Zip = Comparable.Zip
            .County = Comparable.County
            ' Area is only shown; Save does not copy it back, and changes reach the entity through
            ' the Area_Changed handler.
            .Area = Comparable.Areaname

            .Insurance = Comparable.Insurance
            .Taxes = Comparable.Taxes

            .TaxAssessment = Comparable.Taxassessedvalue
            .Year = Comparable.Yearbuilt
            .Beds = Comparable.Beds
            .Baths = Comparable.Baths
            .TotalRooms = Comparable.Totalrooms
            .SquareFeet = Comparable.Squarefeet
            .LotSize = Comparable.Lotsize

            .Heating = Comparable.Heating
            .Cooling = Comparable.Cooling
            .Foundation = Comparable.Foundation
            .Exterior = Comparable.Exterior
            .Garage = Comparable.Garage

            .MLSNumber = Comparable.Mlsnumber
            .DOM = Comparable.Daysonmarket
            .ListingAmount = Comparable.Listedprice
            .ListingDate = Comparable.Listeddate

            .SoldPrice = Comparable.Pricesold
            .SoldDate = Comparable.Datesold
        End With

        UiDirections1.Direction = Comparable.Directions

        ' Rebinds the panel to the same collection the tracker watches, so deletions made in the
        ' panel are recorded.
        UiPropertyPicture1.Pictures = Comparable.Propertypicture


    End Sub

    Public Sub Save()
        Try
            ' The count check only skips the loop when no picture changed; each dirty picture is
            ' queued on its own.
            If Comparable.Propertypicture.DirtyEntities.Count > 0 Then
                Dim Picture As PropertypictureEntity
                For Each Picture In Comparable.Propertypicture
                    If Picture.IsDirty Then
                        uow.AddForSave(Picture, True)
                    End If
                Next Picture
            End If


            ' Pictures removed since the last commit are deleted in the same unit of work as the
            ' saves.
            If PictureTracker.Count > 0 Then
                uow.AddCollectionForDelete(PictureTracker)
            End If

            ' The reverse of SetFields, except that Area is set elsewhere.
            With UiPropertyInformation1
                Comparable.Style = .PropertyStyle
                Comparable.Propertytype = .PropertyType

                Comparable.Address = .Address
                Comparable.City = .City
                Comparable.State = .State
                Comparable.Zip = .Zip
                Comparable.County = .County

                Comparable.Insurance = .Insurance
                Comparable.Taxes = .Taxes

                Comparable.Taxassessedvalue = .TaxAssessment
                Comparable.Yearbuilt = .Year

                Comparable.Beds = .Beds
                Comparable.Baths = .Baths
                Comparable.Totalrooms = .TotalRooms
                Comparable.Squarefeet = .SquareFeet
                Comparable.Lotsize = .LotSize

                Comparable.Heating = .Heating
                Comparable.Cooling = .Cooling
                Comparable.Foundation = .Foundation
                Comparable.Exterior = .Exterior
                Comparable.Garage = .Garage

                Comparable.Mlsnumber = .MLSNumber
                Comparable.Daysonmarket = .DOM

                Comparable.Listedprice = .ListingAmount
                Comparable.Listeddate = .ListingDate
                Comparable.Datesold = .SoldDate
                Comparable.Pricesold = .SoldPrice
                ' The lists, the search and the FMV read the sale under the Property names.
                Comparable.Salesdate = .SoldDate
                Comparable.Salesprice = .SoldPrice
            End With

            Comparable.Directions = UiDirections1.Direction

            ' The entity is queued only when a field changed, with no restriction predicate,
            ' refetch and recursive save; picture changes can still be committed without it.
            If Comparable.IsDirty Then
                uow.AddForSave(Comparable, Nothing, True, True)
            End If

            ' Runs before the commit, so the host sees the updated entity even if the commit then
            ' fails.
            If Me.SaveEntity_Click IsNot Nothing Then
                Me.SaveEntity_Click.Invoke(Comparable)
            End If

            ' Clear runs only after a successful commit; on failure the queued work and tracker
            ' stay as they are and the full exception text is shown.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Property Was Not Saved")
        End Try
    End Sub

    Private Sub UiPropertyInformation1_Area_Changed(ByVal value As AreaEntity) Handles UiPropertyInformation1.Area_Changed
        ' The only path by which an area choice reaches the entity.
        Comparable.Area_ = value
    End Sub

#Region "Pictures"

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

#End Region

    Private Sub itmPropertyClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyClose.ItemClick
        FormClose()
    End Sub

    Protected Overridable Sub FormClose()
        ' With no host callback the form closes itself; otherwise the host decides how to close
        ' it.
        If Me.Close_Click Is Nothing Then
            Me.Close()
        Else
            Me.Close_Click.Invoke(Me)
        End If
    End Sub

    Private Sub itmPropertyDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Property?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The host is told before the database delete; if the delete throws, the form
                ' stays open and shows the error.
                If Me.DeleteEntity_Click IsNot Nothing Then
                    Me.DeleteEntity_Click.Invoke(Comparable)
                End If
                Database.DeleteEntity(Comparable)
                Me.FormClose()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

    Private Sub itmPropertyNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        If Me.NewEntity_Click IsNot Nothing Then
            Me.NewEntity_Click.Invoke(Me)
        Else
            ' Without a host callback, a blank lead form opens inside a container whose CloseForm
            ' handles its close.
            Dim prop As New frmPropertyLead(New PropertyleadEntity)
            Dim c As New frmContainer(prop)
            prop.CloseClick = AddressOf c.CloseForm
            c.Text = "Property"
            prop.Show()
        End If
    End Sub

    Private Sub itmPropertyRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRefresh.ItemClick
        ' Reloads the panels from the entity, then discards queued work and tracked picture
        ' removals.
        Me.SetFields()
        Clear()
    End Sub

    Private Sub itmPropertySave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertySave.ItemClick
        Save()
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' Switches to the Home page so the information panel being customized is visible.
        RibbonControl.SelectedPage = rpgHome
        UiPropertyInformation1.Customize()
    End Sub
End Class
