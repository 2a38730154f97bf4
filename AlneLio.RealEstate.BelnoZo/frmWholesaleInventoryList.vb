' Shows the property leads that belong to the wholesale inventory module in a list form and routes
' its toolbar commands to the inherited list operations. The constructor hands the base form a
' property-lead list control and an empty collection. LoadEntities then fills that control with
' leads filtered to this module. Leads opened while still new are stamped with the module name,
' and import is told the same module. Chart, report and reminder commands act only on the selected
' rows and do nothing when no row is selected.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class frmWholesaleInventoryList

    Public Sub New()
        ' The collection starts empty; the rows come later from LoadEntities, which replaces the
        ' list's Entities.
        MyBase.New(New uiPropertyLeadList(), New EntityCollection(Of PropertyleadEntity)())

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        '// set to a different layout name so it doesn't affect the main Contact List
        GridLayoutName = "WholesaleInventoryList"
    End Sub


    Protected Overrides Sub LoadEntities()

        ' Filtering by the WholesaleInventory module keeps leads from other modules out of this
        ' grid.
        uiList.Entities = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.WholesaleInventory)
    End Sub

    Private Sub frmWholesaleInventoryList_OpenEntity_Click(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles MyBase.OpenEntity_Click
        ' If no entity is supplied there is nothing to stamp, so the handler returns at once.
        If entity Is Nothing Then Exit Sub
        Dim property_lead As PropertyleadEntity = entity
        ' Only unsaved leads get their Module set, so records created from this form join the
        ' wholesale inventory module, while existing leads keep whatever module they already have.
        If property_lead.IsNew Then
            property_lead.Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.WholesaleInventory)
        End If
        property_lead = Nothing
    End Sub
    Protected Overrides Sub Importing()
        Dim list As uiPropertyLeadList = uiList
        ' The cast to uiPropertyLeadList gives access to its module-aware Importing overload,
        ' which is passed the wholesale inventory module.
        list.Importing(PropertyModuleTypes.Modules.WholesaleInventory)
        list = Nothing
    End Sub
#Region "Buttons"

    Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        DeleteItems()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        ExportHTML()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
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

    Private Sub itmImport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Importing()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        NewItem()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        OpenItem()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        RefreshData()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        SaveAll()
    End Sub

#End Region

#Region "Print"

    Private Sub itmChart_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        ' With no rows selected, no chart is printed.
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.PropertyChart)
    End Sub

    Private Sub itmReport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReport.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        PrintItem.PrintReport(uiList.GetSelectedRows, PrintItem.ReportType.PropertyReport)
    End Sub

#End Region

    Private Sub itmReminder_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' A single schedule object receives every selected row, and one SetReminders call then
        ' handles all of them together.
        Dim schedule As New SchedulePropertyItem(uiList.GetSelectedRows())
        schedule.SetReminders()
        schedule = Nothing
    End Sub
End Class
