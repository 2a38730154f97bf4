' Shows property leads for the retail inventory module in a grid and acts on them. The constructor
' hands the base form a lead-list control and an empty lead collection, then names the grid
' layout. Loading, importing and the stamping of new leads all use the same RetailInventory
' module. Toolbar clicks call same-named routines, while chart, report and reminder work only on
' the selected rows.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class frmRetailInventoryList

    Sub New()
        ' VB requires the base constructor call to be the first statement. It supplies the list
        ' control that later code reads back as uiList, plus an empty collection.
        MyBase.New(New uiPropertyLeadList, New EntityCollection(Of PropertyleadEntity))
        InitializeComponent()

        ' Set after InitializeComponent so the designer setup cannot overwrite it.
        Me.GridLayoutName = "RetailInventoryList"
    End Sub

    Protected Overrides Sub LoadEntities()
        ' Passing the RetailInventory module limits the fetched leads to this module's records.
        uiList.Entities = Builder.PropertyLeadBuilder.GetPropertyLeads(Global.AlneLio.RealEstate.Data.Builder.PropertyModuleTypes.Modules.RetailInventory)
    End Sub

    Private Sub frmRetailInventoryList_OpenEntity_Click(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.OpenEntity_Click
        If entity Is Nothing Then Exit Sub

        ' This implicit narrowing conversion throws InvalidCastException if the opened entity is
        ' not a PropertyleadEntity.
        Dim p As PropertyleadEntity = entity
        ' Only unsaved leads get the module name, so existing leads keep whatever module they
        ' already carry. A new lead opened here is tagged with the same module this list loads.
        If p.IsNew Then p.Module = Builder.PropertyModuleTypes.GetModuleName(Builder.PropertyModuleTypes.Modules.RetailInventory)
        p = Nothing
    End Sub

    Protected Overrides Sub Importing()
        ' The cast reaches the lead-list control's Importing overload, which takes a module
        ' argument.
        Dim prop As uiPropertyLeadList = uiList

        prop.Importing(Builder.PropertyModuleTypes.Modules.RetailInventory)

        prop = Nothing
    End Sub

#Region "Form Button Events"

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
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
        ' With no rows selected, nothing is printed.
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.PropertyChart)
    End Sub

    Private Sub itmReport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReport.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintReport(uiList.GetSelectedRows, PrintItem.ReportType.PropertyReport)
    End Sub
    Private Sub itmReminder_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        ' Without a selection, no SchedulePropertyItem is built and no reminders are set.
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        Dim srp As New SchedulePropertyItem(uiList.GetSelectedRows)
        srp.SetReminders()
        srp = Nothing
    End Sub
#End Region

End Class
