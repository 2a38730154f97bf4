' Shows foreclosure property leads in a grid form built on the shared contact-list form. The
' constructor hands the base a property lead list control and an empty PropertyleadEntity
' collection. Loading, import and new-record tagging all use the ForeclosureLead module, so this
' form deals only with that module's leads. Toolbar items call base-form operations, and the
' chart, report and reminder actions work on the grid's selected rows.
#Region " USING "

Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder

#End Region

Public Class frmForeclosurePropertyList : Inherits frmContactList

#Region " SUB NEW "

    Public Sub New()
        ' The base form gets the list control and an empty typed collection before the designer
        ' controls are set up. Importing later casts uiList to uiPropertyLeadList, so that cast
        ' only succeeds if uiList holds the control passed here.
        MyBase.New(New uiPropertyLeadList(), New EntityCollection(Of PropertyleadEntity))

        InitializeComponent()

        Me.GridLayoutName = "ForeclosurePropertyList"
    End Sub

#End Region

#Region " LOAD ENTITY COLLECTION "

    Protected Overrides Sub LoadEntities()
        ' Replaces the list's entities with the leads returned for the ForeclosureLead module
        ' alone.
        MyBase.uiList.Entities = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.ForeclosureLead)
    End Sub

#End Region

#Region " FOCUSED NEW ROW "

    ''' <summary>
    ''' Runs when the base form raises OpenEntity_Click. A Nothing entity is ignored.
    ''' </summary>
    Private Sub frmForeclosurePropertyList_OpenEntity_Click(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.OpenEntity_Click
        If entity Is Nothing Then
            Return
        End If

        ' DirectCast throws InvalidCastException if the opened entity is not a PropertyleadEntity.
        Dim oEntity As PropertyleadEntity = DirectCast(entity, PropertyleadEntity)

        ' Only records not yet saved are stamped with the foreclosure module name. Existing
        ' records keep whatever module they already have.
        If oEntity.IsNew Then
            oEntity.Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.ForeclosureLead)
        End If
    End Sub

#End Region

#Region " IMPORTING "

    Protected Overrides Sub Importing()
        ' The cast needs uiList to be a uiPropertyLeadList. The module argument keeps the import
        ' aimed at the foreclosure lead module.
        With DirectCast(uiList, uiPropertyLeadList)
            .Importing(PropertyModuleTypes.Modules.ForeclosureLead)
        End With
    End Sub

#End Region

#Region "TOOLBAR"

    ''' <summary>
    ''' Each toolbar handler up to Save hands straight off to a base-form method that has the same
    ''' purpose.
    ''' </summary>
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

    Private Sub itmExportMHT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        ExportPDF()
    End Sub

    Private Sub itmExportRTF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Me.Importing()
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

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        ' With no selected rows, the handler returns at once and no chart is printed.
        If Me.uiList.GetSelectedRows.Count() = 0 Then
            Return
        End If

        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.PropertyChart)
    End Sub

    Private Sub itmReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReport.ItemClick
        ' With no selected rows, the handler returns at once and no report is printed.
        If Me.uiList.GetSelectedRows.Count() = 0 Then
            Return
        End If

        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.PropertyReport)
    End Sub

    Private Sub itmReminders_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminders.ItemClick
        ' With nothing selected, the handler returns before any schedule object is built.
        If Me.uiList.GetSelectedRows().Count = 0 Then
            Return
        End If

        Dim oSchedule As SchedulePropertyItem
        With Me
            ' The schedule item is built from the selected rows, and SetReminders then sets
            ' reminders for those rows.
            oSchedule = New SchedulePropertyItem(Me.uiList.GetSelectedRows())
        End With

        oSchedule.SetReminders()
    End Sub

#End Region

End Class
