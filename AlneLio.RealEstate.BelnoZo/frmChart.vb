' A window for building, viewing, saving and deleting one chart entity whose data comes from a
' tabular projection of an entity collection. The constructor projects the collection into a table
' once, and the Load handler either binds it and runs the chart wizard for a new chart, or
' restores the stored layout first and then binds it. Save and delete act on the layout keyed by
' the chart id and on the entity itself, and pass the chart to an optional callback first. New and
' Close also defer to their callbacks when one is set.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class frmChart
    Private chart As ChartEntity
    Private ChartTable As DataTable
    ''' <summary>
    ''' Passed on unchanged to any new chart window opened from this form, so that window reads the
    ''' same data.
    ''' </summary>
    Dim Collection As IEntityCollection2

    Sub New(ByVal item As ChartEntity, ByVal items As IEntityCollection2)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        chart = item
        UiChart1.Chart = chart
        Collection = items
        If chart.Name = "" Then
            Me.Text = "New Chart"
        Else
            Me.Text = chart.Name
        End If
        ' Built only here, so the chart does not see later changes to the collection unless the
        ' form is recreated.
        ChartTable = DataTableProjection.GetDataTable(items)
    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Chart?", "Delete Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                ' The callback runs before the layout and entity are removed, so it still sees the
                ' chart with its id.
                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click.Invoke(chart)
                End If
                InterfaceLayout.DeleteLayout(chart.Chartid)

                Database.DeleteEntity(chart)
                Me.Close()
            Catch ex As Exception
                ' Any failure in the callback, the layout removal or the entity delete lands here,
                ' and the form stays open.
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

    Private Sub itmDetails_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDetails.ItemClick
        GetInfo()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        UiChart1.ExportXLS()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        UiChart1.ExportHTML()
    End Sub

    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        UiChart1.ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        UiChart1.ExportPDF()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If Not NewEntity_Click Is Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            ' The new window gets a chart from the factory based on the current one. Setting f to
            ' Nothing only drops this local reference, and the shown window stays open.
            Dim f As New frmChart(ChartFactory.GetNewChart(chart), Collection)
            f.Show()
            f = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Overridable, so a subclass can replace how closing is routed.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click.Invoke(Me)
        End If
    End Sub

    Private Sub GetInfo()
        Dim frm As New dlgChartName(chart)
        frm.ShowDialog()
        ' The dialog may leave the name empty, in which case the title falls back to a generic
        ' text.
        If chart.Name = "" Then
            Me.Text = "Chart"
        Else
            Me.Text = chart.Name
        End If
        frm.Dispose()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        ' An unnamed chart prompts for a name first, but saving goes on even if the name is still
        ' empty afterwards.
        If chart.Name = "" Then
            GetInfo()
        End If
        Try
            chart.Updatetimestamp = Date.Now
            chart.Updateuser = CurrentUser.GetCurrentUser().UserID
            ' The layout is stored under the chart id before the entity is saved, so a failed
            ' entity save can leave a stored layout behind.
            InterfaceLayout.SaveLayout(chart.Chartid, UiChart1.ChartCntrl)
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(chart)
            End If
            Database.SaveEntity(chart)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Chart Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' Turns on the mouse interactions that suit the diagram type: rotate, scroll and zoom for 3D,
    ''' and scroll and zoom for XY. Other diagram types are left as they are.
    ''' </summary>
    Private Sub CheckDiagram()
        If TypeOf UiChart1.ChartCntrl.Diagram Is DevExpress.XtraCharts.Diagram3D Then
            With CType(UiChart1.ChartCntrl.Diagram, DevExpress.XtraCharts.Diagram3D)
                .RuntimeRotation = True
                .RuntimeScrolling = True
                .RuntimeZooming = True
            End With
        ElseIf TypeOf UiChart1.ChartCntrl.Diagram Is DevExpress.XtraCharts.XYDiagram Then
            With CType(UiChart1.ChartCntrl.Diagram, DevExpress.XtraCharts.XYDiagram)
                .EnableScrolling = True
                .EnableZooming = True
            End With
        End If
    End Sub

    Private Sub Wizard()
        Dim chartWizard As New DevExpress.XtraCharts.Wizard.ChartWizard(UiChart1.ChartCntrl)
        ' The runtime interactions are reapplied only when the wizard is confirmed.
        If chartWizard.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call CheckDiagram()
        End If
    End Sub

    Private Sub SetDataSource()
        With UiChart1
            .ChartCntrl.DataSource = ChartTable
            .ChartCntrl.RuntimeSelection = True
        End With
    End Sub

    Private Sub frmChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A new chart is bound to the data before the wizard opens. An existing chart has its
        ' saved layout restored first, and the data table is bound after that.
        If chart.IsNew Then
            Call SetDataSource()
            Call Wizard()

        Else
            InterfaceLayout.RestoreLayout(chart.Chartid, UiChart1.ChartCntrl)
            Call SetDataSource()
            Call CheckDiagram()
        End If
    End Sub

    Private Sub itmWizard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmWizard.ItemClick
        Wizard()
    End Sub
End Class
