' Lists property leads that belong to the Rehab module in a list form built on frmContactList. The
' form is constructed with a uiPropertyLeadList control and an empty PropertyleadEntity
' collection. LoadEntities and Importing are overridden so that loading and importing both use the
' Rehab module. Leads opened while still new are stamped with the Rehab module name, which matches
' the module LoadEntities fetches. The toolbar handlers forward to base-form commands, while the
' chart, report and reminder actions work on the grid's selected rows.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraPivotGrid
Imports AlneLio.RealEstate.Data.Builder

Public Class frmRehabPropertyList
    Inherits frmContactList

    Public Sub New()
        ' The list control and the collection go to MyBase.New before InitializeComponent, because
        ' Visual Basic requires the base constructor call to come first.
        MyBase.New(New uiPropertyLeadList, New EntityCollection(Of PropertyleadEntity))
        InitializeComponent()

        Me.GridLayoutName = "RehabPropertyList"
    End Sub

    Protected Overrides Sub LoadEntities()
        ' Replaces the control's entities with whatever the builder returns for the Rehab module,
        ' so a refresh shows only Rehab leads.
        Me.uiList.Entities = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.Rehab)
    End Sub

    Private Sub frmRehabPropertyList_OpenEntity_Click(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.OpenEntity_Click
        ' A null entity is ignored. Any other entity is cast with DirectCast, which throws if it
        ' is not a PropertyleadEntity.
        If entity Is Nothing Then Exit Sub
        With DirectCast(entity, PropertyleadEntity)
            ' Only unsaved leads get their module set, so existing records keep their stored
            ' module. For example, a lead created from this form receives the name GetModuleName
            ' gives for Rehab.
            If .IsNew Then
                .Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.Rehab)
            End If
        End With

    End Sub

    Protected Overrides Sub Importing()
        ' The cast matches the control passed to the base constructor. It reaches the Importing
        ' overload that takes the target module.
        With DirectCast(Me.uiList, uiPropertyLeadList)
            .Importing(PropertyModuleTypes.Modules.Rehab)
        End With

    End Sub


    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        Me.DeleteItems()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        Me.ExportHTML()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        Me.ExportExcel()
    End Sub

    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        Me.ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        Me.ExportPDF()
    End Sub

    Private Sub itmExportRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        Me.ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Me.Importing()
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
        ' The action stops when no rows are selected, so PrintChart never receives an empty
        ' selection. The report and reminder handlers below use the same check.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.PropertyChart)
    End Sub

    Private Sub itmReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReport.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.PropertyReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' The reminder item is built from the rows selected at click time, and SetReminders then
        ' acts on that set.
        Dim reminder As SchedulePropertyItem = New SchedulePropertyItem(Me.uiList.GetSelectedRows)
        reminder.SetReminders()
    End Sub
End Class
