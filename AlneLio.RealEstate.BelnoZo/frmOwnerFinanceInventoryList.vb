' Shows property leads for the owner-finance inventory module in a grid and runs list actions on
' them. The constructor hands the base form a property-lead list control and an empty entity
' collection, and names the saved grid layout. The LoadEntities override fills the list with leads
' for this one module, and both new leads and imports are tied to the same module. Toolbar
' handlers pass straight to base-form methods, while the chart, report and reminder handlers act
' on the selected rows and do nothing when no row is selected.
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class frmOwnerFinanceInventoryList

    Public Sub New()

        ' Importing below casts uiList to uiPropertyLeadList, so the list control type passed here
        ' and that cast must agree.
        MyBase.New(New uiPropertyLeadList, New EntityCollection(Of PropertyleadEntity))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "OwnerFinanceInventoryList"

    End Sub

#Region " Class Members "

#End Region

#Region " Class Framework Overrides "

    Protected Overrides Sub LoadEntities()

        ' Replaces the whole entity set with leads for this one module, so a refresh never shows
        ' leads from other modules.
        Me.uiList.Entities = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.OwnerFinanceInventory)

    End Sub

    Private Sub frmOwnerFinanceInventoryList_OpenEntity_Click(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.OpenEntity_Click

        ' Guards against no entity being passed, which would otherwise fail at the cast below.
        If entity Is Nothing Then Exit Sub

        ' CType throws InvalidCastException if the entity is not a PropertyleadEntity.
        Dim oRE As PropertyleadEntity = CType(entity, PropertyleadEntity)

        ' Only unsaved leads get the module name; existing leads keep theirs, so opening a lead
        ' never moves it between modules.
        If oRE.IsNew Then
            oRE.Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.OwnerFinanceInventory)
        End If

    End Sub

    Protected Overrides Sub Importing()
        ' Passes the same module value that LoadEntities filters on, so the loaded list and the
        ' import use one module.
        CType(Me.uiList, uiPropertyLeadList).Importing(PropertyModuleTypes.Modules.OwnerFinanceInventory)
    End Sub

#End Region

#Region " Form Event Handlers "

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        Me.DeleteItems()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        Me.ExportHTML()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        Me.ExportExcel()
    End Sub

    Private Sub itmExportMHT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        Me.ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        Me.ExportPDF()
    End Sub

    Private Sub itmExportRTF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        Me.ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        ' Calls the override directly, taking the same path as the base form's Importing hook.
        Importing()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        Me.NewItem()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        Me.OpenItem()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Me.RefreshData()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Me.SaveAll()
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        ' With an empty selection no chart is printed.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub

        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.PropertyChart)
    End Sub

    Private Sub itmReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReport.ItemClick
        ' Same empty-selection guard as the chart action.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub

        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.PropertyReport)

    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' One schedule object covers all selected rows, so reminders are set for them together.
        Dim Schedule As New SchedulePropertyItem(uiList.GetSelectedRows)
        Schedule.SetReminders()

    End Sub

#End Region

End Class
