<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiLoanPacketList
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
        Me.colDatecompleted = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDatesubmitted = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDatepurchased = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPurchaseamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDownpayment = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAppraisalamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAppraisaldate = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDatecompleted, Me.colDatesubmitted, Me.colDatepurchased, Me.colPurchaseamount, Me.colDownpayment, Me.colAppraisalamount, Me.colAppraisaldate})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colDatecompleted
        '
        Me.colDatecompleted.Caption = "Date Completed"
        Me.colDatecompleted.DisplayFormat.FormatString = "d"
        Me.colDatecompleted.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDatecompleted.FieldName = "Datecompleted"
        Me.colDatecompleted.GroupFormat.FormatString = "d"
        Me.colDatecompleted.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDatecompleted.Name = "colDatecompleted"
        Me.colDatecompleted.Visible = True
        Me.colDatecompleted.VisibleIndex = 0
        Me.colDatecompleted.Width = 227
        '
        'colDatesubmitted
        '
        Me.colDatesubmitted.Caption = "Date Submitted"
        Me.colDatesubmitted.DisplayFormat.FormatString = "d"
        Me.colDatesubmitted.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDatesubmitted.FieldName = "Datesubmitted"
        Me.colDatesubmitted.GroupFormat.FormatString = "d"
        Me.colDatesubmitted.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDatesubmitted.Name = "colDatesubmitted"
        Me.colDatesubmitted.Visible = True
        Me.colDatesubmitted.VisibleIndex = 1
        Me.colDatesubmitted.Width = 223
        '
        'colDatepurchased
        '
        Me.colDatepurchased.Caption = "Date Purchased"
        Me.colDatepurchased.DisplayFormat.FormatString = "d"
        Me.colDatepurchased.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDatepurchased.FieldName = "Datepurchased"
        Me.colDatepurchased.GroupFormat.FormatString = "d"
        Me.colDatepurchased.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDatepurchased.Name = "colDatepurchased"
        Me.colDatepurchased.Visible = True
        Me.colDatepurchased.VisibleIndex = 2
        Me.colDatepurchased.Width = 193
        '
        'colPurchaseamount
        '
        Me.colPurchaseamount.Caption = "Purchase Amount"
        Me.colPurchaseamount.DisplayFormat.FormatString = "c2"
        Me.colPurchaseamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPurchaseamount.FieldName = "Purchaseamount"
        Me.colPurchaseamount.GroupFormat.FormatString = "c2"
        Me.colPurchaseamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPurchaseamount.Name = "colPurchaseamount"
        Me.colPurchaseamount.Visible = True
        Me.colPurchaseamount.VisibleIndex = 3
        Me.colPurchaseamount.Width = 232
        '
        'colDownpayment
        '
        Me.colDownpayment.Caption = "Down Payment"
        Me.colDownpayment.DisplayFormat.FormatString = "c2"
        Me.colDownpayment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDownpayment.FieldName = "Downpayment"
        Me.colDownpayment.GroupFormat.FormatString = "c2"
        Me.colDownpayment.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDownpayment.Name = "colDownpayment"
        Me.colDownpayment.Visible = True
        Me.colDownpayment.VisibleIndex = 4
        Me.colDownpayment.Width = 212
        '
        'colAppraisalamount
        '
        Me.colAppraisalamount.Caption = "Appraisal Amount"
        Me.colAppraisalamount.DisplayFormat.FormatString = "c2"
        Me.colAppraisalamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAppraisalamount.FieldName = "Appraisalamount"
        Me.colAppraisalamount.GroupFormat.FormatString = "c2"
        Me.colAppraisalamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAppraisalamount.Name = "colAppraisalamount"
        Me.colAppraisalamount.Visible = True
        Me.colAppraisalamount.VisibleIndex = 5
        Me.colAppraisalamount.Width = 212
        '
        'colAppraisaldate
        '
        Me.colAppraisaldate.Caption = "Appraisal Date"
        Me.colAppraisaldate.DisplayFormat.FormatString = "d"
        Me.colAppraisaldate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAppraisaldate.FieldName = "Appraisaldate"
        Me.colAppraisaldate.GroupFormat.FormatString = "d"
        Me.colAppraisaldate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAppraisaldate.Name = "colAppraisaldate"
        Me.colAppraisaldate.Visible = True
        Me.colAppraisaldate.VisibleIndex = 6
        Me.colAppraisaldate.Width = 199
        '
        'uiLoanPacketList
        '
        Me.Name = "uiLoanPacketList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colDatecompleted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatesubmitted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatepurchased As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPurchaseamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDownpayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppraisalamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppraisaldate As DevExpress.XtraGrid.Columns.GridColumn

End Class
