' Shows the rehab buyers as a contact list and wires its toolbar commands to behaviour inherited
' from frmContactList. The constructor hands the base form a uiRehabBuyersList control and an
' empty BuyerEntity collection, then names the grid layout. LoadEntities fills the list from
' RehabBuyerBuilder.GetBuyers. Most toolbar handlers pass straight through to base-class methods.
' The print, chart and scheduling handlers act on the grid's selected rows and do nothing when no
' row is selected.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.CollectionClasses


Public Class frmRehabBuyersList
    Inherits frmContactList

    ''' <summary>
    ''' Creates new list 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' The base form receives both the list control and an empty typed collection, so it owns
        ' the grid before the designer components are created.
        MyBase.New(New uiRehabBuyersList(),
        New EntityCollection(Of BuyerEntity))

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' This is set only after InitializeComponent, so the designer code cannot overwrite it.
        Me.GridLayoutName = "RehabBuyersList"
    End Sub


    ''' <summary>
    ''' Loads entities 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LoadEntities()
        ' Replaces the list's entities with whatever the builder returns, rather than adding to
        ' the collection passed to the base constructor.
        uiList.Entities = AlneLio.RealEstate.Data.Builder.RehabBuyerBuilder.GetBuyers()
    End Sub

    ''' <summary>
    ''' These handlers only call the matching base-class routine, so any change to closing,
    ''' deleting, exporting, importing, opening, refreshing or saving belongs in the base form.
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

    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick

        ' Returning early on an empty selection keeps PrintLetter from being called with no rows.
        If uiList.GetSelectedRows.Count = 0 Then
            Return
        End If

        PrintItem.PrintLetter(uiList.GetSelectedRows)
    End Sub

    Private Sub itmEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEnvelope.ItemClick
        ' Uses the same empty-selection guard as the other selection commands, written on one
        ' line.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then
            Return
        End If
        ' Passing BuyerReport picks the buyer variant of the shared report routine for the
        ' selected rows.
        PrintItem.PrintReport(uiList.GetSelectedRows, PrintItem.ReportType.BuyerReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick

        If uiList.GetSelectedRows.Count = 0 Then
            Return
        End If

        ' Each scheduling command builds a ScheduleContactItem over the current selection and
        ' makes a single call on it. The reference is then cleared, so the object is not kept past
        ' the click.
        Dim ci As New ScheduleContactItem(uiList.GetSelectedRows)
        ci.SetReminders()
        ci = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then
            Return
        End If
        ' Follows the same pattern as the reminder command but calls SetLetterSchedule instead of
        ' SetReminders.
        Dim sc As New ScheduleContactItem(uiList.GetSelectedRows)
        sc.SetLetterSchedule()
        sc = Nothing
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then
            Return
        End If
        ' BuyerChart selects the buyer chart, and only the selected rows are charted.
        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.BuyerChart)
    End Sub

End Class
