<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiPropertyEstimateList
    Inherits AlneLio.RealEstate.BelnoZo.uiListBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SimpleDiagram3D1 As DevExpress.XtraCharts.SimpleDiagram3D = New DevExpress.XtraCharts.SimpleDiagram3D
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim PiePointOptions1 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim Pie3DSeriesView1 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Dim Pie3DSeriesView2 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Me.colEstimatename = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEstimateType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.fieldDiscriminator = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldAction = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldCreateuser = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldUpdateuser = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldCreatetimestamp = New DevExpress.XtraPivotGrid.PivotGridField
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleDiagram3D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(35, 289)
        Me.GridControl1.Size = New System.Drawing.Size(728, 206)
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEstimatename, Me.colAmount, Me.colEstimateType})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsDetail.SmartDetailExpand = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colEstimatename
        '
        Me.colEstimatename.Caption = "Name"
        Me.colEstimatename.FieldName = "Estimatename"
        Me.colEstimatename.Name = "colEstimatename"
        Me.colEstimatename.Visible = True
        Me.colEstimatename.VisibleIndex = 0
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.DisplayFormat.FormatString = "c2"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.GroupFormat.FormatString = "c2"
        Me.colAmount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.Name = "colAmount"
        Me.colAmount.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colAmount.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 1
        '
        'colEstimateType
        '
        Me.colEstimateType.Caption = "Estimate Type"
        Me.colEstimateType.FieldName = "Estimatetype"
        Me.colEstimateType.Name = "colEstimateType"
        Me.colEstimateType.Visible = True
        Me.colEstimateType.VisibleIndex = 2
        '
        'fieldDiscriminator
        '
        Me.fieldDiscriminator.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        Me.fieldDiscriminator.AreaIndex = 3
        Me.fieldDiscriminator.FieldName = "Discriminator"
        Me.fieldDiscriminator.Name = "fieldDiscriminator"
        '
        'fieldAction
        '
        Me.fieldAction.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        Me.fieldAction.AreaIndex = 1
        Me.fieldAction.FieldName = "Action"
        Me.fieldAction.Name = "fieldAction"
        '
        'fieldCreateuser
        '
        Me.fieldCreateuser.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        Me.fieldCreateuser.AreaIndex = 0
        Me.fieldCreateuser.FieldName = "Createuser"
        Me.fieldCreateuser.Name = "fieldCreateuser"
        '
        'fieldUpdateuser
        '
        Me.fieldUpdateuser.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        Me.fieldUpdateuser.AreaIndex = 0
        Me.fieldUpdateuser.FieldName = "Updateuser"
        Me.fieldUpdateuser.Name = "fieldUpdateuser"
        '
        'fieldCreatetimestamp
        '
        Me.fieldCreatetimestamp.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        Me.fieldCreatetimestamp.AreaIndex = 0
        Me.fieldCreatetimestamp.FieldName = "Createtimestamp"
        Me.fieldCreatetimestamp.Name = "fieldCreatetimestamp"
        '
        'ChartControl1
        '
        Me.ChartControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartControl1.AppearanceName = "In A Fog"
        Me.ChartControl1.BackColor = System.Drawing.Color.Transparent
        SimpleDiagram3D1.RuntimeScrolling = True
        SimpleDiagram3D1.RotationMatrixSerializable = "1;0;0;0;0;0.5;-0.866025403784439;0;0;0.866025403784439;0.5;0;0;0;0;1"
        SimpleDiagram3D1.ZoomPercent = 200
        SimpleDiagram3D1.RuntimeRotation = True
        SimpleDiagram3D1.RuntimeZooming = True
        Me.ChartControl1.Diagram = SimpleDiagram3D1
        Me.ChartControl1.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.Center
        Me.ChartControl1.Legend.EquallySpacedItems = False
        Me.ChartControl1.Location = New System.Drawing.Point(35, 54)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.PaletteBaseColorNumber = 4
        Me.ChartControl1.RuntimeSelection = True
        PiePointOptions1.HiddenSerializableString = "to be serialized"
        PiePointOptions1.PercentOptions.ValueAsPercent = False
        PiePointOptions1.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        Series1.PointOptions = PiePointOptions1
        Series1.PointOptionsTypeName = "PiePointOptions"
        Series1.ArgumentDataMember = "Estimatename"
        Series1.View = Pie3DSeriesView1
        Series1.ValueDataMembersSerializable = "Amount"
        Series1.Name = "Series 1"
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.ChartControl1.SeriesTemplate.PointOptionsTypeName = "PiePointOptions"
        Me.ChartControl1.SeriesTemplate.View = Pie3DSeriesView2
        Me.ChartControl1.Size = New System.Drawing.Size(728, 209)
        Me.ChartControl1.TabIndex = 2
        '
        'uiPropertyEstimateList
        '
        Me.Controls.Add(Me.ChartControl1)
        Me.Name = "uiPropertyEstimateList"
        Me.Size = New System.Drawing.Size(824, 546)
        Me.Controls.SetChildIndex(Me.ChartControl1, 0)
        Me.Controls.SetChildIndex(Me.GridControl1, 0)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleDiagram3D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colEstimatename As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEstimateType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fieldDiscriminator As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldAction As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldCreateuser As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldUpdateuser As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldCreatetimestamp As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
End Class
