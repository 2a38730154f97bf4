' Shows MLS property leads in a grid built on the shared contact-list form, which receives an MLS
' list control and an empty property-lead collection when it is constructed. LoadEntities fills
' the list with leads for the MLS listing module. Opening a lead that has not been saved yet
' stamps it with that module's name. The toolbar handlers pass their work to base-form operations.
' The chart, report and reminder actions use the selected rows and do nothing when no rows are
' selected.
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


''' <summary>
''' Form for PropertyLeads (MLS listings)
''' </summary>
Public Class frmMLSPropertyList
    Inherits frmContactList


    ''' <summary>
    ''' The list control and collection go to the base constructor before InitializeComponent runs,
    ''' and GridLayoutName then sets the layout name this form's grid uses.
    ''' </summary>
    Public Sub New()
        MyBase.New(New uiMLSPropertyList, New EntityCollection(Of PropertyleadEntity))
        Me.InitializeComponent()
        GridLayoutName = "MLSPropertyList"
    End Sub

    ''' <summary>
    ''' Replaces the list's entities with a fresh query for MLS-listing leads each time the base
    ''' form asks for a load or refresh.
    ''' </summary>
    Protected Overrides Sub LoadEntities()
        uiList.Entities = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.MLSListing)
    End Sub

    ''' <summary>
    ''' The assignment narrows the entity to PropertyleadEntity, matching the collection type given
    ''' to the base form. Only new leads get the module name, so saved leads keep whatever module
    ''' they already store.
    ''' </summary>
    Private Sub frmMLSPropertyList_OpenEntity_Click(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.OpenEntity_Click
        If entity Is Nothing Then Exit Sub
        Dim oProperty As PropertyleadEntity = entity
        If oProperty.IsNew Then
            oProperty.Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.MLSListing)
        End If
        oProperty = Nothing
    End Sub

    ''' <summary>
    ''' Replaces the base import with the list control's own import routine.
    ''' </summary>
    Protected Overrides Sub Importing()
        ' The MLS list's own import stamps imported rows with the MLS module, like leads created
        ' here.
        uiList.Importing()
    End Sub

    ''' <summary>
    ''' This handler and the toolbar handlers after it only forward the click to the matching
    ''' base-form method.
    ''' </summary>
    Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        DeleteItems()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        ExportHTML()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        ExportExcel()
    End Sub

    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        ExportPDF()
    End Sub

    Private Sub itmExportRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Importing()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        NewItem()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        OpenItem()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        RefreshData()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        SaveAll()
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        ' The guard means PrintChart is never called with an empty selection.
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.PropertyChart)
    End Sub

    Private Sub itmReport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReport.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' Uses the same selected rows and empty-selection guard as the chart, but prints the
        ' property report type.
        PrintItem.PrintReport(uiList.GetSelectedRows, PrintItem.ReportType.PropertyReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' One scheduling object is built from the whole current selection, so a single
        ' SetReminders call sets reminders for every selected row.
        Dim oSchedule As New SchedulePropertyItem(uiList.GetSelectedRows)
        oSchedule.SetReminders()
        oSchedule = Nothing
    End Sub
End Class
