' Shows property leads in a contact-style list form, reusing the frmContactList base for the grid,
' toolbar operations and export. The constructor hands the base a uiPropertyLeadList control and
' an empty PropertyleadEntity collection, so later casts of uiList and of opened entities rely on
' those types. Loading and importing both pass the PropertyLead module value, and newly opened
' leads are stamped with that module's name. Toolbar handlers mostly forward to inherited
' operations, while the print group acts only when grid rows are selected.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Public Class frmPropertyLeadList
    Inherits AlneLio.RealEstate.BelnoZo.frmContactList

    Public Sub New()
        ' The base receives the list control and target collection before InitializeComponent
        ' runs, so both exist when the designer components are built.
        MyBase.New(New uiPropertyLeadList, New EntityCollection(Of RealEstate.Data.EntityClasses.PropertyleadEntity))
        InitializeComponent()
        ' Names the grid layout for this list, set after component initialisation.
        Me.GridLayoutName = "PropertyLeadList"
    End Sub

    Protected Overrides Sub LoadEntities()
        ' Replaces the base loading step with a lead query for the PropertyLead module and assigns
        ' the result straight to the list's Entities.
        Me.uiList.Entities = RealEstate.Data.Builder.PropertyLeadBuilder.GetPropertyLeads(RealEstate.Data.Builder.PropertyModuleTypes.Modules.PropertyLead)
    End Sub

    ''' <summary>
    ''' Handles the base OpenEntity_Click event; a Nothing entity is ignored.
    ''' </summary>
    Private Sub frmPropertyLeadList_OpenEntity_Click(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.OpenEntity_Click
        If entity Is Nothing Then Return
        ' Implicit conversion from IEntity2, which throws InvalidCastException if an entity of
        ' another type is opened.
        Dim items As RealEstate.Data.EntityClasses.PropertyleadEntity = entity

        ' Only unsaved leads get a module, so existing records keep the module they already have.
        If items.IsNew Then
            ' Uses the same PropertyLead module value that LoadEntities passes to the lead query.
            items.Module = RealEstate.Data.Builder.PropertyModuleTypes.GetModuleName(RealEstate.Data.Builder.PropertyModuleTypes.Modules.PropertyLead)
        End If
        items = Nothing
    End Sub

    Protected Overrides Sub Importing()
        ' The cast holds because the constructor passed a uiPropertyLeadList to the base as
        ' uiList.
        Dim list As uiPropertyLeadList = uiList
        list.Importing(RealEstate.Data.Builder.PropertyModuleTypes.Modules.PropertyLead)
        list = Nothing
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        DeleteItems()
    End Sub

#Region " Export "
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
#End Region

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

#Region " Print "
    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        ' With no rows selected the chart is not printed at all.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.PropertyChart)
    End Sub

    Private Sub itmReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReport.ItemClick
        ' Same empty-selection guard as the chart; the report uses the same selected rows.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.PropertyReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' Reminders are scheduled for the selected rows only, under the same guard.
        Dim r As New SchedulePropertyItem(Me.uiList.GetSelectedRows)
        r.SetReminders()
        r = Nothing
    End Sub
#End Region

End Class
