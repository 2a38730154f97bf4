''' <summary>
''' A list form for property leads of the WorkEquity module, built on a base form that is handed a
''' uiPropertyLeadList control and an empty PropertyleadEntity collection. LoadEntities fills the
''' list with WorkEquity leads only, and Importing passes the same module to the list's importer.
''' When a lead is opened and it is new, it is tagged with the WorkEquity module name. Toolbar
''' clicks mostly pass straight through to shared commands, while chart, report and reminder act on
''' the selected rows and do nothing when none are selected.
''' </summary>
Public Class frmWorkEquityInventoryList



    Public Sub New()
        MyBase.New(New uiPropertyLeadList, New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.PropertyleadEntity))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.GridLayoutName = "WorkEquityInventoryList"

    End Sub

    Protected Overrides Sub LoadEntities()

        ' The module value here must match the one used in Importing and in the OpenEntity
        ' handler, or leads created or imported here would not reappear in this list.
        uiList.Entities = Data.Builder.PropertyLeadBuilder.GetPropertyLeads(Data.Builder.PropertyModuleTypes.Modules.WorkEquity)

    End Sub


    Private Sub frmWorkEquityInventoryList_OpenEntity_Click(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.OpenEntity_Click
        If entity Is Nothing Then
            Return
        End If

        Dim propertylead As Data.EntityClasses.PropertyleadEntity
        ' This relies on implicit narrowing from IEntity2, which needs Option Strict Off, and it
        ' throws InvalidCastException if the entity is not a PropertyleadEntity.
        propertylead = entity


        ' Only unsaved leads are stamped, so an existing lead opened here keeps whatever module it
        ' already has.
        If propertylead.IsNew Then
            propertylead.Module = Data.Builder.PropertyModuleTypes.GetModuleName(Data.Builder.PropertyModuleTypes.Modules.WorkEquity)
        End If


    End Sub


    Protected Overrides Sub Importing()
        ' CType throws InvalidCastException if uiList is not a uiPropertyLeadList, since
        ' Importing(module) exists only on that type.
        With CType(uiList, uiPropertyLeadList)
            .Importing(Data.Builder.PropertyModuleTypes.Modules.WorkEquity)
        End With

    End Sub

    ''' <summary>
    ''' This handler and the ones after it only forward the toolbar click; the work is done in
    ''' CloseForm, DeleteItems, the Export methods and the like.
    ''' </summary>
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

        ' This calls the override above, so imported leads go through the WorkEquity import path.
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

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        ' With nothing selected the click is ignored rather than printing an empty chart; the
        ' report and reminder handlers use the same guard.
        If Me.uiList.GetSelectedRows.Count = 0 Then
            Exit Sub
        End If

        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.PropertyChart)

    End Sub

    Private Sub itmReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReport.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then
            Exit Sub
        End If

        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.PropertyReport)

    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then
            Exit Sub
        End If
        ' The schedule object is created just to set reminders for the selected rows and is not
        ' kept afterwards.
        With New SchedulePropertyItem(Me.uiList.GetSelectedRows)
            .SetReminders()
        End With

    End Sub
End Class
