<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiChart
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim XyDiagram3D1 As DevExpress.XtraCharts.XYDiagram3D = New DevExpress.XtraCharts.XYDiagram3D
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim Bar3DSeriesLabel1 As DevExpress.XtraCharts.Bar3DSeriesLabel = New DevExpress.XtraCharts.Bar3DSeriesLabel
        Dim ManhattanBarSeriesView1 As DevExpress.XtraCharts.ManhattanBarSeriesView = New DevExpress.XtraCharts.ManhattanBarSeriesView
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim Bar3DSeriesLabel2 As DevExpress.XtraCharts.Bar3DSeriesLabel = New DevExpress.XtraCharts.Bar3DSeriesLabel
        Dim ManhattanBarSeriesView2 As DevExpress.XtraCharts.ManhattanBarSeriesView = New DevExpress.XtraCharts.ManhattanBarSeriesView
        Dim Bar3DSeriesLabel4 As DevExpress.XtraCharts.Bar3DSeriesLabel = New DevExpress.XtraCharts.Bar3DSeriesLabel
        Dim ManhattanBarSeriesView3 As DevExpress.XtraCharts.ManhattanBarSeriesView = New DevExpress.XtraCharts.ManhattanBarSeriesView
        Me.SavedDialog = New System.Windows.Forms.SaveFileDialog
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.DsChartData = New AlneLio.RealEstate.BelnoZo.dsChart
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram3D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Bar3DSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ManhattanBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Bar3DSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ManhattanBarSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Bar3DSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ManhattanBarSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsChartData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SavedDialog
        '
        '
        'ChartControl1
        '
        Me.ChartControl1.DataSource = Me.DsChartData
        XyDiagram3D1.RotationMatrixSerializable = "0.766044443118978;-0.219846310392954;0.604022773555054;0;0;0.939692620785908;0.342" & _
            "020143325669;0;-0.642787609686539;-0.262002630229385;0.719846310392954;0;0;0;0;1"
        XyDiagram3D1.RuntimeRotation = True
        XyDiagram3D1.AxisY.Name = "PrimaryAxisY"
        XyDiagram3D1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram3D1.AxisX.Name = "PrimaryAxisX"
        XyDiagram3D1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram3D1.RuntimeScrolling = True
        XyDiagram3D1.RuntimeZooming = True
        Me.ChartControl1.Diagram = XyDiagram3D1
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl1.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.RuntimeHitTesting = False
        Me.ChartControl1.RuntimeSelection = True
        Series1.PointOptionsTypeName = "PointOptions"
        Bar3DSeriesLabel1.HiddenSerializableString = "to be serialized"
        Bar3DSeriesLabel1.Visible = True
        Series1.Label = Bar3DSeriesLabel1
        Series1.View = ManhattanBarSeriesView1
        Series1.Name = "Series 1"
        Series2.PointOptionsTypeName = "PointOptions"
        Bar3DSeriesLabel2.HiddenSerializableString = "to be serialized"
        Bar3DSeriesLabel2.Visible = True
        Series2.Label = Bar3DSeriesLabel2
        Series2.View = ManhattanBarSeriesView2
        Series2.Name = "Series 2"
        Series2.DataSource = Me.DsChartData
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        Me.ChartControl1.SeriesTemplate.PointOptionsTypeName = "PointOptions"
        Bar3DSeriesLabel4.HiddenSerializableString = "to be serialized"
        Bar3DSeriesLabel4.Visible = True
        Me.ChartControl1.SeriesTemplate.Label = Bar3DSeriesLabel4
        Me.ChartControl1.SeriesTemplate.View = ManhattanBarSeriesView3
        Me.ChartControl1.Size = New System.Drawing.Size(705, 536)
        Me.ChartControl1.TabIndex = 0
        '
        'DsChartData
        '
        Me.DsChartData.DataSetName = "dsChart"
        Me.DsChartData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'uiChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ChartControl1)
        Me.Name = "uiChart"
        Me.Size = New System.Drawing.Size(705, 536)
        CType(XyDiagram3D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Bar3DSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ManhattanBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Bar3DSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ManhattanBarSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Bar3DSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ManhattanBarSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsChartData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents SavedDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DsChartData As AlneLio.RealEstate.BelnoZo.dsChart

End Class
