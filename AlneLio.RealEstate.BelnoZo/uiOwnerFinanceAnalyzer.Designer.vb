<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiOwnerFinanceAnalyzer
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.components = New System.ComponentModel.Container
        Dim PivotGridGroup1 As DevExpress.XtraPivotGrid.PivotGridGroup = New DevExpress.XtraPivotGrid.PivotGridGroup
        Dim PivotGridGroup2 As DevExpress.XtraPivotGrid.PivotGridGroup = New DevExpress.XtraPivotGrid.PivotGridGroup
        Me.PivotGridControl1 = New DevExpress.XtraPivotGrid.PivotGridControl
        Me.CashflowCollectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fieldEquity = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldNetOperatingIncome = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldTotalROI = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldYearlyTaxes = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldGrossRentMultiplier = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldYear = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldImprovementDepreciation = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldNetROI = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldOperatingRatio = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldFMV = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldCashROI = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldLoanToValue = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldNetPresentValue = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldCapRatio = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldYearlyInterest = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldCashflow = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldCashflowID = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldBreakEvenRatio = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldRent = New DevExpress.XtraPivotGrid.PivotGridField
        Me.fieldDepreciation = New DevExpress.XtraPivotGrid.PivotGridField
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashflowCollectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PivotGridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PivotGridControl1.DataSource = Me.CashflowCollectionBindingSource
        Me.PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldEquity, Me.fieldNetOperatingIncome, Me.fieldTotalROI, Me.fieldYearlyTaxes, Me.fieldGrossRentMultiplier, Me.fieldYear, Me.fieldImprovementDepreciation, Me.fieldNetROI, Me.fieldOperatingRatio, Me.fieldFMV, Me.fieldCashROI, Me.fieldLoanToValue, Me.fieldNetPresentValue, Me.fieldCapRatio, Me.fieldYearlyInterest, Me.fieldCashflow, Me.fieldCashflowID, Me.fieldBreakEvenRatio, Me.fieldRent, Me.fieldDepreciation})
        PivotGridGroup1.Caption = "Performance Measures"
        PivotGridGroup1.Fields.Add(Me.fieldNetOperatingIncome)
        PivotGridGroup1.Fields.Add(Me.fieldTotalROI)
        PivotGridGroup1.Fields.Add(Me.fieldGrossRentMultiplier)
        PivotGridGroup1.Fields.Add(Me.fieldNetROI)
        PivotGridGroup1.Fields.Add(Me.fieldOperatingRatio)
        PivotGridGroup1.Fields.Add(Me.fieldCashROI)
        PivotGridGroup1.Fields.Add(Me.fieldCapRatio)
        PivotGridGroup1.Fields.Add(Me.fieldBreakEvenRatio)
        PivotGridGroup2.Caption = "Property Analysis"
        PivotGridGroup2.Fields.Add(Me.fieldEquity)
        PivotGridGroup2.Fields.Add(Me.fieldYearlyTaxes)
        PivotGridGroup2.Fields.Add(Me.fieldFMV)
        PivotGridGroup2.Fields.Add(Me.fieldLoanToValue)
        PivotGridGroup2.Fields.Add(Me.fieldNetPresentValue)
        PivotGridGroup2.Fields.Add(Me.fieldYearlyInterest)
        PivotGridGroup2.Fields.Add(Me.fieldCashflow)
        PivotGridGroup2.Fields.Add(Me.fieldRent)
        PivotGridGroup2.Fields.Add(Me.fieldDepreciation)
        PivotGridGroup2.Fields.Add(Me.fieldImprovementDepreciation)
        Me.PivotGridControl1.Groups.AddRange(New DevExpress.XtraPivotGrid.PivotGridGroup() {PivotGridGroup1, PivotGridGroup2})
        Me.PivotGridControl1.Location = New System.Drawing.Point(33, 299)
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.OptionsDataField.Area = DevExpress.XtraPivotGrid.PivotDataArea.ColumnArea
        Me.PivotGridControl1.OptionsDataField.AreaIndex = 0
        Me.PivotGridControl1.Size = New System.Drawing.Size(724, 285)
        Me.PivotGridControl1.TabIndex = 0
        '
        'CashflowCollectionBindingSource
        '
        Me.CashflowCollectionBindingSource.DataSource = GetType(CashflowCollection)
        '
        'fieldEquity
        '
        Me.fieldEquity.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldEquity.AreaIndex = 8
        Me.fieldEquity.FieldName = "Equity"
        Me.fieldEquity.Name = "fieldEquity"
        '
        'fieldNetOperatingIncome
        '
        Me.fieldNetOperatingIncome.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldNetOperatingIncome.AreaIndex = 0
        Me.fieldNetOperatingIncome.FieldName = "NetOperatingIncome"
        Me.fieldNetOperatingIncome.Name = "fieldNetOperatingIncome"
        Me.fieldNetOperatingIncome.Width = 165
        '
        'fieldTotalROI
        '
        Me.fieldTotalROI.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldTotalROI.AreaIndex = 1
        Me.fieldTotalROI.FieldName = "TotalROI"
        Me.fieldTotalROI.Name = "fieldTotalROI"
        '
        'fieldYearlyTaxes
        '
        Me.fieldYearlyTaxes.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldYearlyTaxes.AreaIndex = 9
        Me.fieldYearlyTaxes.FieldName = "YearlyTaxes"
        Me.fieldYearlyTaxes.Name = "fieldYearlyTaxes"
        '
        'fieldGrossRentMultiplier
        '
        Me.fieldGrossRentMultiplier.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldGrossRentMultiplier.AreaIndex = 2
        Me.fieldGrossRentMultiplier.FieldName = "GrossRentMultiplier"
        Me.fieldGrossRentMultiplier.Name = "fieldGrossRentMultiplier"
        '
        'fieldYear
        '
        Me.fieldYear.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldYear.AreaIndex = 0
        Me.fieldYear.FieldName = "Year"
        Me.fieldYear.Name = "fieldYear"
        '
        'fieldImprovementDepreciation
        '
        Me.fieldImprovementDepreciation.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldImprovementDepreciation.AreaIndex = 17
        Me.fieldImprovementDepreciation.FieldName = "ImprovementDepreciation"
        Me.fieldImprovementDepreciation.Name = "fieldImprovementDepreciation"
        '
        'fieldNetROI
        '
        Me.fieldNetROI.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldNetROI.AreaIndex = 3
        Me.fieldNetROI.FieldName = "NetROI"
        Me.fieldNetROI.Name = "fieldNetROI"
        '
        'fieldOperatingRatio
        '
        Me.fieldOperatingRatio.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldOperatingRatio.AreaIndex = 4
        Me.fieldOperatingRatio.FieldName = "OperatingRatio"
        Me.fieldOperatingRatio.Name = "fieldOperatingRatio"
        '
        'fieldFMV
        '
        Me.fieldFMV.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldFMV.AreaIndex = 10
        Me.fieldFMV.FieldName = "FMV"
        Me.fieldFMV.Name = "fieldFMV"
        '
        'fieldCashROI
        '
        Me.fieldCashROI.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldCashROI.AreaIndex = 5
        Me.fieldCashROI.FieldName = "CashROI"
        Me.fieldCashROI.Name = "fieldCashROI"
        '
        'fieldLoanToValue
        '
        Me.fieldLoanToValue.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldLoanToValue.AreaIndex = 11
        Me.fieldLoanToValue.FieldName = "LoanToValue"
        Me.fieldLoanToValue.Name = "fieldLoanToValue"
        '
        'fieldNetPresentValue
        '
        Me.fieldNetPresentValue.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldNetPresentValue.AreaIndex = 12
        Me.fieldNetPresentValue.FieldName = "NetPresentValue"
        Me.fieldNetPresentValue.Name = "fieldNetPresentValue"
        '
        'fieldCapRatio
        '
        Me.fieldCapRatio.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldCapRatio.AreaIndex = 6
        Me.fieldCapRatio.FieldName = "CapRatio"
        Me.fieldCapRatio.Name = "fieldCapRatio"
        '
        'fieldYearlyInterest
        '
        Me.fieldYearlyInterest.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldYearlyInterest.AreaIndex = 13
        Me.fieldYearlyInterest.FieldName = "YearlyInterest"
        Me.fieldYearlyInterest.Name = "fieldYearlyInterest"
        '
        'fieldCashflow
        '
        Me.fieldCashflow.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldCashflow.AreaIndex = 14
        Me.fieldCashflow.FieldName = "Cashflow"
        Me.fieldCashflow.Name = "fieldCashflow"
        '
        'fieldCashflowID
        '
        Me.fieldCashflowID.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        Me.fieldCashflowID.AreaIndex = 0
        Me.fieldCashflowID.FieldName = "CashflowID"
        Me.fieldCashflowID.Name = "fieldCashflowID"
        '
        'fieldBreakEvenRatio
        '
        Me.fieldBreakEvenRatio.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldBreakEvenRatio.AreaIndex = 7
        Me.fieldBreakEvenRatio.FieldName = "BreakEvenRatio"
        Me.fieldBreakEvenRatio.Name = "fieldBreakEvenRatio"
        '
        'fieldRent
        '
        Me.fieldRent.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldRent.AreaIndex = 15
        Me.fieldRent.FieldName = "Rent"
        Me.fieldRent.Name = "fieldRent"
        '
        'fieldDepreciation
        '
        Me.fieldDepreciation.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldDepreciation.AreaIndex = 16
        Me.fieldDepreciation.FieldName = "Depreciation"
        Me.fieldDepreciation.Name = "fieldDepreciation"
        '
        'ChartControl1
        '
        Me.ChartControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartControl1.DataSource = Me.CashflowCollectionBindingSource
        Me.ChartControl1.Location = New System.Drawing.Point(33, 27)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartControl1.SeriesTemplate.PointOptionsTypeName = "PointOptions"
        Me.ChartControl1.Size = New System.Drawing.Size(724, 244)
        Me.ChartControl1.TabIndex = 1
        '
        'uiCashflowAnalyzer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ChartControl1)
        Me.Controls.Add(Me.PivotGridControl1)
        Me.Name = "uiCashflowAnalyzer"
        Me.Size = New System.Drawing.Size(784, 615)
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashflowCollectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PivotGridControl1 As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents CashflowCollectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents fieldEquity As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldNetOperatingIncome As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldTotalROI As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldYearlyTaxes As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldGrossRentMultiplier As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldYear As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldImprovementDepreciation As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldNetROI As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldOperatingRatio As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldFMV As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldCashROI As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldLoanToValue As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldNetPresentValue As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldCapRatio As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldYearlyInterest As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldCashflow As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldCashflowID As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldBreakEvenRatio As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldRent As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldDepreciation As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl

End Class
