' Shows seller leads that belong to the Prospect module in a grid list form and routes its toolbar
' commands to operations inherited from the base list form. The base class gets a seller list
' control and an empty seller collection. LoadEntities fills that list from the seller builder.
' When an entity is opened, a new seller is tagged with the Prospect module. The mail-campaign,
' letter and reminder actions work on the rows currently selected in the grid and do nothing when
' no row is selected.
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraBars

Public Class frmProspectList

#Region " Constructor "

    Sub New()
        ' The base class gets the grid control and an empty typed collection before
        ' InitializeComponent runs, so the list starts with no rows until LoadEntities fills it.
        MyBase.New(New uiSellerList, New EntityCollection(Of SellerEntity))
        InitializeComponent()
        ' This is set after designer initialisation, so the grid layout used by this form is keyed
        ' by "ProspectList" and not by another seller list's name.
        GridLayoutName = "ProspectList"
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Loads only seller leads of the Prospect module and replaces whatever the list held before.
    ''' </summary>
    Protected Overrides Sub LoadEntities()
        uiList.Entities = SellerBuilder.GetSellerLeads(SellerModuleTypes.SellerModules.Prospect)
    End Sub

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Runs when the base form raises OpenEntity_Click; a Nothing entity returns at once, before
    ''' the cast.
    ''' </summary>
    Private Sub frmSellerList_OpenEntity_Click(ByVal entity As IEntity2) Handles MyBase.OpenEntity_Click
        If entity Is Nothing Then Return

        Dim Seller As SellerEntity = CType(entity, SellerEntity)

        ' Only unsaved sellers get the Prospect module name, so a record created from this list
        ' lands in the Prospect module while existing sellers keep their module.
        If Seller.IsNew Then
            Seller.Module = SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.Prospect)
        End If
        Seller = Nothing
    End Sub

    ''' <summary>
    ''' This handler and the toolbar handlers after it pass each click straight to a base-form
    ''' operation and add no logic of their own.
    ''' </summary>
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

    Private Sub itmMailCampaign_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMailCampaign.ItemClick
        ' With zero selected rows the handler returns before a ScheduleContactItem is built, so no
        ' campaign is set up for an empty selection.
        If uiList.GetSelectedRows.Count = 0 Then Return

        ' The scheduler is built from the selected rows and used for this single call only.
        With New ScheduleContactItem(uiList.GetSelectedRows)
            .SetMailCampaign()
        End With
    End Sub

    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        ' An empty selection returns early, so PrintLetter is only called with at least one row.
        If uiList.GetSelectedRows.Count = 0 Then Return

        PrintItem.PrintLetter(uiList.GetSelectedRows)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        ' The same empty-selection guard applies before reminders are set on the selected rows.
        If uiList.GetSelectedRows.Count = 0 Then Return

        With New ScheduleContactItem(uiList.GetSelectedRows)
            .SetReminders()
        End With
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        ' When no row is selected, no letter schedule is created.
        If uiList.GetSelectedRows.Count = 0 Then Return

        With New ScheduleContactItem(uiList.GetSelectedRows)
            .SetLetterSchedule()
        End With
    End Sub

#End Region

End Class
