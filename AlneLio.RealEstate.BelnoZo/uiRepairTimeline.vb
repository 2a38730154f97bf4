' Shows one collection of repair entities in two bound views at once, a grid and a scheduler, and
' opens a repair form from either one. The constructor sets up the scheduler storage through the
' RepairStatus calls and then builds the grid's label and status editors from that storage.
' Double-clicking a view creates or opens a repair in a non-modal frmRepair. That form is wired
' with the save, delete and new callbacks so its changes land in the shared collection. Deleting
' appointments asks for confirmation first, and the grid's popup editor copies a repair's
' description to and from a notepad control.
Imports DevExpress.XtraScheduler

Public Class uiRepairTimeline
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private SelectedAppointment As DevExpress.XtraScheduler.Appointment
    ''' <summary>
    ''' Shared list that both GridControl1 and the scheduler storage bind to, so an add or remove
    ''' here shows in both views; it starts empty until PropertyRepairs is set.
    ''' </summary>
    Private Repairs As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.RepairEntity)

    Public Delegate Sub ShowFormEventHandler(ByVal frm As Form)
    ''' <summary>
    ''' Raised with each repair form before it is shown, so the host can act on the form first.
    ''' </summary>
    Public Event ShowForm As ShowFormEventHandler


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        RepairStatus.SetLabel(Me.SchedulerStorage1)
        RepairStatus.SetStatus(Me.SchedulerStorage1)
        RepairStatus.SetMapping(Me.SchedulerStorage1)

        ' These fills read whatever labels and statuses the storage holds at that moment, so they
        ' must run after the RepairStatus calls.
        PopulateRepositoryItem(Me.itmGridLabel)
        PopulateRepositoryItem(Me.itmGridStatus)

    End Sub

    Public Property PropertyRepairs() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.RepairEntity)
        Get
            Return Repairs
        End Get
        Set(ByVal Value As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.RepairEntity))
            ' Nothing is ignored and the previous collection stays bound; a real value rebinds
            ' both views to the same object, then moves to today and refreshes.
            If Not Value Is Nothing Then
                Repairs = Value
                Me.GridControl1.DataSource = Repairs
                Me.SchedulerStorage1.Appointments.DataSource = Repairs
                DateNavigator1.BoldAppointmentDates = True
                Me.SchedulerControl1.GoToToday()
                SchedulerControl1.RefreshData()
            Else
                Exit Property
            End If
        End Set
    End Property

    Public Sub DeleteRepairs()
        ' The scheduler fires AppointmentDeleting for this, so the confirmation and the removal
        ' from Repairs happen there.
        SchedulerControl1.DeleteSelectedAppointments()
    End Sub

    ''' <summary>
    ''' The form is shown non-modally, so this control stays usable; the form reports back only
    ''' through the three callbacks, and it gets the same storage the views use.
    ''' </summary>
    Private Sub ShowRepair(ByVal Repair As AlneLio.RealEstate.Data.EntityClasses.RepairEntity)
        Dim frmNewRepair As New frmRepair(Repair)
        frmNewRepair.DeleteClick = AddressOf DeleteRepair
        frmNewRepair.SaveClick = AddressOf SaveRepair
        frmNewRepair.NewClick = AddressOf NewRepair
        frmNewRepair.ScheduleStorage = Me.SchedulerStorage1
        RaiseEvent ShowForm(frmNewRepair)
        frmNewRepair.Show()
    End Sub
    Private Sub DeleteRepair(ByVal Repair As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        ' Removing from the bound collection drops the repair from both the grid and the
        ' scheduler.
        Repairs.Remove(Repair)
    End Sub


    Public Sub NewRepair(ByVal sender As Object)
        ' The new entity is not added to Repairs here; it only joins the list when the form calls
        ' SaveRepair.
        Dim Repair As New AlneLio.RealEstate.Data.EntityClasses.RepairEntity
        ShowRepair(Repair)
        Repair = Nothing
    End Sub
    Public Sub SaveRepair(ByVal Repair As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        ' Existing repairs are already in Repairs and were edited in place, so only repairs not yet
        ' in it are added (a new material's save may have written a new one already).
        If Not Repairs.Contains(Repair) Then
            Repairs.Add(Repair)
        End If
        ' Refreshes so the scheduler shows new or changed dates.
        SchedulerControl1.RefreshData()
    End Sub
    Public Sub OpenRepair()
        ' When several appointments are selected, only the first is opened; GetRow returns the
        ' bound entity itself, so edits in the form change the object held in Repairs.
        If SchedulerControl1.SelectedAppointments.Count > 0 Then
            Dim SelectedAppointment As DevExpress.XtraScheduler.Appointment = SchedulerControl1.SelectedAppointments.Item(0)
            ShowRepair(SelectedAppointment.GetRow(Me.SchedulerStorage1))
        End If
    End Sub
    Private Sub SchedulerStorage1_AppointmentDeleting(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentDeleting
        ' Yes removes the entity behind every currently selected appointment; No sets Cancel so
        ' the storage keeps the appointment.
        If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to delete the selected Repairs?", "Delete Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim i As Integer
            For i = 0 To SchedulerControl1.SelectedAppointments.Count - 1
                Repairs.Remove(SchedulerControl1.SelectedAppointments(i).GetRow(Me.SchedulerStorage1))
            Next
        Else
            e.Cancel = True
        End If
    End Sub
    Private Sub SchedulerControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.DoubleClick
        ' An empty selection starts a new repair; otherwise the first selected appointment is
        ' opened.
        If SchedulerControl1.SelectedAppointments.Count = 0 Then
            NewRepair(sender)
        Else
            OpenRepair()
        End If
    End Sub

    Public Sub ViewWeek()
        ' The view switchers only change how the scheduler displays data; the binding is left as
        ' it is.
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Week
    End Sub

    Public Sub ViewWorkWeek()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.WorkWeek
    End Sub

    Public Sub ViewMonth()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
    End Sub

    Public Sub ViewDay()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Day
    End Sub
    Public Sub ViewTimeline()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
    End Sub

    Private Sub SchedulerControl1_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        ' Suppresses the scheduler's built-in edit dialog, so frmRepair from the double-click
        ' handlers is the only editor.
        e.Handled = True
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        If Me.GridView1.SelectedRowsCount = 0 Then Exit Sub
        ' Opens the focused row, even when other rows are also selected.
        ShowRepair(GridView1.GetRow(GridView1.FocusedRowHandle))
    End Sub
#Region "Fill Repository Items"
    ''' <summary>
    ''' A null Statuses collection leaves the editor untouched; otherwise it gets one 16x16 bitmap
    ''' per status.
    ''' </summary>
    Private Sub PopulateRepositoryItem(ByVal repositoryItem As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentStatus)
        Dim statuses As AppointmentStatusCollection = Me.SchedulerStorage1.Appointments.Statuses
        If statuses Is Nothing Then
            Return
        End If

        Dim imageList As New ImageList()
        imageList.ImageSize = New Size(16, 16)
        imageList.TransparentColor = Color.Transparent

        ' EndUpdate sits in Finally so the editor leaves update mode even if creating a bitmap
        ' throws.
        repositoryItem.BeginUpdate()
        Try
            repositoryItem.Items.Clear()
            repositoryItem.SmallImages = imageList

            Dim statusCount As Integer = statuses.Count
            ' With the 16x16 list above, this gives 16 by 16, the size each status bitmap is drawn
            ' at.
            Dim imageBounds As New Rectangle(0, 0, imageList.ImageSize.Width - 0, imageList.ImageSize.Height - 0)

            For i As Integer = 0 To statusCount - 1
                Dim status As AppointmentStatus = statuses(i)

                Dim bitmap As Bitmap = status.CreateBitmap(imageBounds.Width, imageBounds.Height)
                imageList.Images.Add(bitmap)

                ' The value and the image index are both i, so a cell holding status 2 shows the
                ' third status name with the third bitmap.
                repositoryItem.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(status.DisplayName, i, i))
            Next i
        Finally
            repositoryItem.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as the status version, but built from the storage's labels, so a label index
    ''' picks its name and icon.
    ''' </summary>
    Private Sub PopulateRepositoryItem(ByVal repositoryItem As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentLabel)
        Dim labels As AppointmentLabelCollection = Me.SchedulerStorage1.Appointments.Labels
        If labels Is Nothing Then
            Return
        End If

        Dim imageList As New ImageList()
        imageList.ImageSize = New Size(16, 16)
        imageList.TransparentColor = Color.Transparent

        repositoryItem.BeginUpdate()
        Try
            repositoryItem.Items.Clear()
            repositoryItem.SmallImages = imageList

            Dim labelCount As Integer = labels.Count
            Dim imageBounds As New Rectangle(0, 0, imageList.ImageSize.Width - 0, imageList.ImageSize.Height - 0)

            For i As Integer = 0 To labelCount - 1
                Dim label As AppointmentLabel = labels(i)

                Dim bitmap As Bitmap = label.CreateBitmap(imageBounds.Width, imageBounds.Height)
                imageList.Images.Add(bitmap)

                repositoryItem.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(label.DisplayName, i, i))
            Next i
        Finally
            repositoryItem.EndUpdate()
        End Try
    End Sub
#End Region

    Private Sub RepositoryItemPopupContainerEdit1_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RepositoryItemPopupContainerEdit1.QueryPopUp
        Dim theRepair As AlneLio.RealEstate.Data.EntityClasses.RepairEntity
        ' Loads the focused row's description into the notepad before the popup opens; this
        ' assumes the focused row is the one being edited.
        theRepair = GridView1.GetRow(GridView1.FocusedRowHandle)
        UiNotePad1.NoteText = theRepair.Repairdescription
    End Sub

    Private Sub RepositoryItemPopupContainerEdit1_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles RepositoryItemPopupContainerEdit1.QueryResultValue
        Dim theRepair As AlneLio.RealEstate.Data.EntityClasses.RepairEntity
        theRepair = GridView1.GetRow(GridView1.FocusedRowHandle)
        ' Writes the notepad text back to the focused repair when the popup returns its value.
        theRepair.Repairdescription = UiNotePad1.NoteText
    End Sub
End Class
