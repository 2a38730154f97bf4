' Shows one seller module's contacts in the shared contact-list form. The constructor hands the
' base a seller list control and an empty seller collection. LoadEntities fills the collection,
' and the open handler stamps the same module's name on new records. Both read SellerModule, so
' loading and stamping stay in step only while it is not changed between them. Most ribbon items
' forward to base-class operations, while the print, schedule, reminder and campaign items act
' only on the selected rows and return early when none are selected.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports System
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder.SellerModuleTypes
Imports AlneLio.RealEstate.Data.Builder

Public Class frmSellerList
    Inherits frmContactList

#Region "Dependencies"

    Public Sub New()
        ' The control passed here becomes uiList. The import handler later casts uiList to
        ' uiSellerList, so that cast depends on this control type.
        MyBase.New(New uiSellerList, New EntityCollection(Of SellerEntity))
        InitializeComponent()
        GridLayoutName = "SellerList"

    End Sub

#End Region

#Region "Override Methods"

    ''' <summary>
    ''' The seller module this list loads and stamps on new records: seller leads unless the menu
    ''' entry asks for another, such as Foreclosure.
    ''' </summary>
    Public SellerModule As SellerModules = SellerModules.SellerLeads

    Protected Overrides Sub LoadEntities()
        ' Only records of SellerModule are loaded. The module stamped on new records in the open
        ' handler must match this, or a saved record drops out of the list on the next refresh.
        uiList.Entities = SellerBuilder.GetSellerLeads(SellerModule)
    End Sub

    ''' <summary>
    ''' Only new entities are stamped, so an existing record keeps whatever module name it already
    ''' holds. For example, a saved Foreclosure record opened from a list whose SellerModule is
    ''' SellerLeads is left unchanged.
    ''' </summary>
    Private Sub frmSellerList_OpenEntity_Click(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.OpenEntity_Click

        If entity Is Nothing Then Return
        ' The conversion from IEntity2 is implicit, so any entity that is not a SellerEntity
        ' throws an InvalidCastException at this line.
        Dim _contact As SellerEntity = entity

        If _contact.IsNew Then
            _contact.Module = SellerModuleTypes.GetModuleName(SellerModule)
        End If

        _contact = Nothing
    End Sub

#End Region

#Region "Buttons and Menus"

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
        ' The import receives the module currently shown, the same value LoadEntities filters on.
        CType(uiList, uiSellerList).Importing(SellerModule)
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

    Private Sub itmMailCampaign_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMailCampaign.ItemClick
        ' The row count is checked first, so ScheduleContactItem is never built from an empty
        ' selection. The later handlers use the same guard.
        If uiList.GetSelectedRows.Count = 0 Then Return
        ' The selection is read again after the check, so the rows passed on are the ones selected
        ' when the item was clicked.
        Dim _campaign As New ScheduleContactItem(uiList.GetSelectedRows)
        _campaign.SetMailCampaign()
        _campaign = Nothing
    End Sub

    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        ' The letter is printed once for the selected rows.
        PrintItem.PrintLetter(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        ' The report type is fixed to SellerReport and does not change with SellerModule.
        PrintItem.PrintReport(uiList.GetSelectedRows, PrintItem.ReportType.SellerReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        ' If nothing is selected, this item returns without creating any reminders.
        If uiList.GetSelectedRows.Count = 0 Then Return
        Dim _reminders As New ScheduleContactItem(uiList.GetSelectedRows)
        _reminders.SetReminders()
        _reminders = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        Dim _letter As New ScheduleContactItem(uiList.GetSelectedRows)
        ' The letter schedule is set for the selected rows through the same helper used for
        ' reminders and mail campaigns.
        _letter.SetLetterSchedule()
        _letter = Nothing
    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        ' Envelopes are printed only for the selected rows.
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintChart.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        ' The chart type is fixed to SellerChart, like the report type, whatever module the list
        ' shows.
        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.SellerChart)
    End Sub

#End Region

End Class
