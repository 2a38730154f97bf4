' Shows a list of comparable properties and routes the user's ribbon commands to behaviour the
' form inherits. The form is built from a uiComparableList control and an empty
' ComparablepropertyEntity collection, which are handed to the base class. Most ribbon buttons
' simply call an inherited method. The chart and report buttons work on the rows currently
' selected in uiList.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraBars
Imports DevExpress.Utils

Public Class frmComparableList

#Region "Class Variables"

#End Region

#Region "Constructors"

    Public Sub New()
        ' The list control and an empty entity collection go to the base constructor before
        ' InitializeComponent runs. GridLayoutName is set only afterwards, so the saved grid
        ' layout is looked up under "ComparablePropertyList".
        MyBase.New(New uiComparableList(), New EntityCollection(Of ComparablepropertyEntity)())

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'Set List Layout Name 
        Me.GridLayoutName = "ComparablePropertyList"

    End Sub

#End Region


#Region "Private Events"

#Region "Ribbon Item Clicks"

    ''' <summary>
    ''' Each handler from here to itmSave calls one inherited method with no arguments, so changing
    ''' what a button does means changing that base method.
    ''' </summary>
    Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        Me.DeleteItems()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        Me.ExportHTML()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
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

    Private Sub itmImport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Me.Importing()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        Me.NewItem()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        Me.OpenItem()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Me.RefreshData()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Me.SaveAll()
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        ' With nothing selected the handler returns without printing, so PrintChart is only ever
        ' given a non-empty selection.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.ComparableChart)
    End Sub


    Private Sub itmReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReport.ItemClick
        ' Uses the same empty-selection guard as the chart button, and passes ComparableReport to
        ' PrintReport instead of a chart type.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.ComparableReport)
    End Sub


#End Region

#End Region

End Class
