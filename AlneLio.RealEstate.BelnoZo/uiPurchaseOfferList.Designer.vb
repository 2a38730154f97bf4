<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiPurchaseOfferList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiPurchaseOfferList))
        Me.colSubmitteddate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colOfferamount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCounteramount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCounterdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colPropertyvalue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOffertype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCash = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonthlypayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInterestrate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentschedule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCountercash = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCountermonthlypayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCounterinterestrate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCounterpaymentschedule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatetimestamp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemDateEdit3, Me.RepositoryItemMemoExEdit1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSubmitteddate, Me.colOfferamount, Me.colCounteramount, Me.colCounterdate, Me.colDescription, Me.colPropertyvalue, Me.colOffertype, Me.colCash, Me.colMonthlypayment, Me.colInterestrate, Me.colPaymentschedule, Me.colCountercash, Me.colCountermonthlypayment, Me.colCounterinterestrate, Me.colCounterpaymentschedule, Me.colCreatetimestamp})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsDetail.SmartDetailExpand = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colSubmitteddate
        '
        Me.colSubmitteddate.Caption = "Submitted"
        Me.colSubmitteddate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colSubmitteddate.DisplayFormat.FormatString = "d"
        Me.colSubmitteddate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSubmitteddate.FieldName = "Submissiondate"
        Me.colSubmitteddate.GroupFormat.FormatString = "d"
        Me.colSubmitteddate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSubmitteddate.Name = "colSubmitteddate"
        Me.colSubmitteddate.Visible = True
        Me.colSubmitteddate.VisibleIndex = 0
        Me.colSubmitteddate.Width = 149
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colOfferamount
        '
        Me.colOfferamount.Caption = "Offer Amount"
        Me.colOfferamount.DisplayFormat.FormatString = "c2"
        Me.colOfferamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOfferamount.FieldName = "Offeramount"
        Me.colOfferamount.GroupFormat.FormatString = "c2"
        Me.colOfferamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOfferamount.Name = "colOfferamount"
        Me.colOfferamount.Visible = True
        Me.colOfferamount.VisibleIndex = 1
        Me.colOfferamount.Width = 178
        '
        'colCounteramount
        '
        Me.colCounteramount.Caption = "Counter Amount"
        Me.colCounteramount.DisplayFormat.FormatString = "c2"
        Me.colCounteramount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCounteramount.FieldName = "Counterofferamount"
        Me.colCounteramount.GroupFormat.FormatString = "c2"
        Me.colCounteramount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCounteramount.Name = "colCounteramount"
        Me.colCounteramount.Visible = True
        Me.colCounteramount.VisibleIndex = 9
        Me.colCounteramount.Width = 159
        '
        'colCounterdate
        '
        Me.colCounterdate.Caption = "Counter Date"
        Me.colCounterdate.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.colCounterdate.DisplayFormat.FormatString = "d"
        Me.colCounterdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCounterdate.FieldName = "Counterofferdate"
        Me.colCounterdate.GroupFormat.FormatString = "d"
        Me.colCounterdate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCounterdate.Name = "colCounterdate"
        Me.colCounterdate.Visible = True
        Me.colCounterdate.VisibleIndex = 8
        Me.colCounterdate.Width = 226
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 2
        Me.colDescription.Width = 194
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'colPropertyvalue
        '
        Me.colPropertyvalue.Caption = "Property Value"
        Me.colPropertyvalue.DisplayFormat.FormatString = "c2"
        Me.colPropertyvalue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPropertyvalue.FieldName = "Propertyvalue"
        Me.colPropertyvalue.GroupFormat.FormatString = "c2"
        Me.colPropertyvalue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPropertyvalue.Name = "colPropertyvalue"
        Me.colPropertyvalue.Visible = True
        Me.colPropertyvalue.VisibleIndex = 3
        Me.colPropertyvalue.Width = 212
        '
        'colOffertype
        '
        Me.colOffertype.Caption = "Offer Type"
        Me.colOffertype.FieldName = "Offertype"
        Me.colOffertype.Name = "colOffertype"
        Me.colOffertype.Visible = True
        Me.colOffertype.VisibleIndex = 4
        Me.colOffertype.Width = 156
        '
        'colCash
        '
        Me.colCash.Caption = "Cash"
        Me.colCash.DisplayFormat.FormatString = "c2"
        Me.colCash.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCash.FieldName = "Cashamount"
        Me.colCash.GroupFormat.FormatString = "c2"
        Me.colCash.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCash.Name = "colCash"
        Me.colCash.Visible = True
        Me.colCash.VisibleIndex = 5
        Me.colCash.Width = 161
        '
        'colMonthlypayment
        '
        Me.colMonthlypayment.Caption = "Monthly Payment"
        Me.colMonthlypayment.DisplayFormat.FormatString = "c2"
        Me.colMonthlypayment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonthlypayment.FieldName = "Monthlypayment"
        Me.colMonthlypayment.GroupFormat.FormatString = "c2"
        Me.colMonthlypayment.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonthlypayment.Name = "colMonthlypayment"
        Me.colMonthlypayment.Visible = True
        Me.colMonthlypayment.VisibleIndex = 6
        Me.colMonthlypayment.Width = 161
        '
        'colInterestrate
        '
        Me.colInterestrate.Caption = "Interest Rate"
        Me.colInterestrate.DisplayFormat.FormatString = "p"
        Me.colInterestrate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInterestrate.FieldName = "Interestrate"
        Me.colInterestrate.GroupFormat.FormatString = "p"
        Me.colInterestrate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInterestrate.Name = "colInterestrate"
        Me.colInterestrate.Visible = True
        Me.colInterestrate.VisibleIndex = 7
        Me.colInterestrate.Width = 178
        '
        'colPaymentschedule
        '
        Me.colPaymentschedule.Caption = "Payment Schedule"
        Me.colPaymentschedule.FieldName = "Paymentschedule"
        Me.colPaymentschedule.Name = "colPaymentschedule"
        Me.colPaymentschedule.Visible = True
        Me.colPaymentschedule.VisibleIndex = 10
        Me.colPaymentschedule.Width = 178
        '
        'colCountercash
        '
        Me.colCountercash.Caption = "Counter Cash"
        Me.colCountercash.DisplayFormat.FormatString = "c2"
        Me.colCountercash.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCountercash.FieldName = "Countercashamount"
        Me.colCountercash.GroupFormat.FormatString = "c2"
        Me.colCountercash.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCountercash.Name = "colCountercash"
        Me.colCountercash.Visible = True
        Me.colCountercash.VisibleIndex = 11
        Me.colCountercash.Width = 211
        '
        'colCountermonthlypayment
        '
        Me.colCountermonthlypayment.Caption = "Counter Payment"
        Me.colCountermonthlypayment.DisplayFormat.FormatString = "c2"
        Me.colCountermonthlypayment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCountermonthlypayment.FieldName = "Countermonthlypayment"
        Me.colCountermonthlypayment.GroupFormat.FormatString = "c2"
        Me.colCountermonthlypayment.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCountermonthlypayment.Name = "colCountermonthlypayment"
        Me.colCountermonthlypayment.Visible = True
        Me.colCountermonthlypayment.VisibleIndex = 12
        Me.colCountermonthlypayment.Width = 220
        '
        'colCounterinterestrate
        '
        Me.colCounterinterestrate.Caption = "Counter Interest Rate"
        Me.colCounterinterestrate.DisplayFormat.FormatString = "p"
        Me.colCounterinterestrate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCounterinterestrate.FieldName = "Counterinterestrate"
        Me.colCounterinterestrate.GroupFormat.FormatString = "p"
        Me.colCounterinterestrate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCounterinterestrate.Name = "colCounterinterestrate"
        Me.colCounterinterestrate.Visible = True
        Me.colCounterinterestrate.VisibleIndex = 13
        Me.colCounterinterestrate.Width = 192
        '
        'colCounterpaymentschedule
        '
        Me.colCounterpaymentschedule.Caption = "Counter Schedule"
        Me.colCounterpaymentschedule.FieldName = "Counterpaymentschedule"
        Me.colCounterpaymentschedule.Name = "colCounterpaymentschedule"
        Me.colCounterpaymentschedule.Visible = True
        Me.colCounterpaymentschedule.VisibleIndex = 14
        Me.colCounterpaymentschedule.Width = 151
        '
        'colCreatetimestamp
        '
        Me.colCreatetimestamp.Caption = "Date Created"
        Me.colCreatetimestamp.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.colCreatetimestamp.DisplayFormat.FormatString = "d"
        Me.colCreatetimestamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCreatetimestamp.FieldName = "Createtimestamp"
        Me.colCreatetimestamp.GroupFormat.FormatString = "d"
        Me.colCreatetimestamp.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCreatetimestamp.Name = "colCreatetimestamp"
        Me.colCreatetimestamp.Visible = True
        Me.colCreatetimestamp.VisibleIndex = 15
        Me.colCreatetimestamp.Width = 97
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        '
        'uiPurchaseOfferList
        '
        Me.Name = "uiPurchaseOfferList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colSubmitteddate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOfferamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCounteramount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCounterdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyvalue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOffertype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCash As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthlypayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInterestrate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentschedule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCountercash As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCountermonthlypayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCounterinterestrate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCounterpaymentschedule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatetimestamp As DevExpress.XtraGrid.Columns.GridColumn

End Class
