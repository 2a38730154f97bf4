<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiNoteBuyerLenderList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiNoteBuyerLenderList))
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCounty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWorkphone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatetimestamp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFundingtime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaxltv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertytypes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDealtypes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLoanterm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLendingarea = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocumentation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMinloanamount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaxloanamount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLienpositions = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colApprovaltime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMinficoscore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWebsite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCredittypes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompanyname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrepaymentpenalty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoints = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNotetypes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.RepositoryItemMemoExEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.RepositoryItemMemoExEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.RepositoryItemMemoExEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.RepositoryItemMemoExEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.RepositoryItemMemoExEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoExEdit1, Me.RepositoryItemMemoExEdit2, Me.RepositoryItemMemoExEdit3, Me.RepositoryItemMemoExEdit4, Me.RepositoryItemMemoExEdit5, Me.RepositoryItemMemoExEdit6})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colName, Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colCounty, Me.colPhone, Me.colFax, Me.colWorkphone, Me.colMobile, Me.colEmail, Me.colCreatetimestamp, Me.colFundingtime, Me.colMaxltv, Me.colPropertytypes, Me.colDealtypes, Me.colLoanterm, Me.colLendingarea, Me.colDocumentation, Me.colMinloanamount, Me.colMaxloanamount, Me.colLienpositions, Me.colApprovaltime, Me.colMinficoscore, Me.colWebsite, Me.colCredittypes, Me.colCompanyname, Me.colPrepaymentpenalty, Me.colPoints, Me.colNotetypes, Me.colYield, Me.colItv})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colName
        '
        Me.colName.Caption = "Contact Name"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 1
        Me.colName.Width = 211
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 2
        Me.colAddress.Width = 193
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 3
        Me.colCity.Width = 153
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 4
        Me.colState.Width = 130
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 5
        Me.colZip.Width = 122
        '
        'colCounty
        '
        Me.colCounty.Caption = "County"
        Me.colCounty.FieldName = "County"
        Me.colCounty.Name = "colCounty"
        Me.colCounty.Visible = True
        Me.colCounty.VisibleIndex = 6
        Me.colCounty.Width = 171
        '
        'colPhone
        '
        Me.colPhone.Caption = "Phone"
        Me.colPhone.FieldName = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.Visible = True
        Me.colPhone.VisibleIndex = 7
        Me.colPhone.Width = 136
        '
        'colFax
        '
        Me.colFax.Caption = "Fax"
        Me.colFax.FieldName = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.Visible = True
        Me.colFax.VisibleIndex = 8
        Me.colFax.Width = 126
        '
        'colWorkphone
        '
        Me.colWorkphone.Caption = "Work Phone"
        Me.colWorkphone.FieldName = "Workphone"
        Me.colWorkphone.Name = "colWorkphone"
        Me.colWorkphone.Visible = True
        Me.colWorkphone.VisibleIndex = 9
        Me.colWorkphone.Width = 148
        '
        'colMobile
        '
        Me.colMobile.Caption = "Mobile"
        Me.colMobile.FieldName = "Mobile"
        Me.colMobile.Name = "colMobile"
        Me.colMobile.Visible = True
        Me.colMobile.VisibleIndex = 10
        Me.colMobile.Width = 168
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 11
        Me.colEmail.Width = 195
        '
        'colCreatetimestamp
        '
        Me.colCreatetimestamp.Caption = "Date Created"
        Me.colCreatetimestamp.DisplayFormat.FormatString = "d"
        Me.colCreatetimestamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCreatetimestamp.FieldName = "Createtimestamp"
        Me.colCreatetimestamp.GroupFormat.FormatString = "d"
        Me.colCreatetimestamp.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCreatetimestamp.Name = "colCreatetimestamp"
        Me.colCreatetimestamp.Width = 221
        '
        'colFundingtime
        '
        Me.colFundingtime.Caption = "Funding Time"
        Me.colFundingtime.FieldName = "Fundingtime"
        Me.colFundingtime.Name = "colFundingtime"
        Me.colFundingtime.Visible = True
        Me.colFundingtime.VisibleIndex = 12
        Me.colFundingtime.Width = 166
        '
        'colMaxltv
        '
        Me.colMaxltv.Caption = "Maximum LTV"
        Me.colMaxltv.DisplayFormat.FormatString = "p"
        Me.colMaxltv.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMaxltv.FieldName = "Maxltv"
        Me.colMaxltv.GroupFormat.FormatString = "p"
        Me.colMaxltv.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMaxltv.Name = "colMaxltv"
        Me.colMaxltv.Visible = True
        Me.colMaxltv.VisibleIndex = 13
        Me.colMaxltv.Width = 127
        '
        'colPropertytypes
        '
        Me.colPropertytypes.Caption = "Property Types"
        Me.colPropertytypes.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colPropertytypes.FieldName = "Propertytypes"
        Me.colPropertytypes.Name = "colPropertytypes"
        Me.colPropertytypes.Visible = True
        Me.colPropertytypes.VisibleIndex = 14
        Me.colPropertytypes.Width = 179
        '
        'colDealtypes
        '
        Me.colDealtypes.Caption = "Deal Types"
        Me.colDealtypes.ColumnEdit = Me.RepositoryItemMemoExEdit2
        Me.colDealtypes.FieldName = "Dealtypes"
        Me.colDealtypes.Name = "colDealtypes"
        Me.colDealtypes.Visible = True
        Me.colDealtypes.VisibleIndex = 15
        Me.colDealtypes.Width = 174
        '
        'colLoanterm
        '
        Me.colLoanterm.Caption = "Loan Term"
        Me.colLoanterm.FieldName = "Loanterm"
        Me.colLoanterm.Name = "colLoanterm"
        Me.colLoanterm.Visible = True
        Me.colLoanterm.VisibleIndex = 16
        Me.colLoanterm.Width = 225
        '
        'colLendingarea
        '
        Me.colLendingarea.Caption = "Lending Area"
        Me.colLendingarea.ColumnEdit = Me.RepositoryItemMemoExEdit3
        Me.colLendingarea.FieldName = "Lendingarea"
        Me.colLendingarea.Name = "colLendingarea"
        Me.colLendingarea.Visible = True
        Me.colLendingarea.VisibleIndex = 17
        Me.colLendingarea.Width = 201
        '
        'colDocumentation
        '
        Me.colDocumentation.Caption = "Documentation"
        Me.colDocumentation.ColumnEdit = Me.RepositoryItemMemoExEdit4
        Me.colDocumentation.FieldName = "Documentation"
        Me.colDocumentation.Name = "colDocumentation"
        Me.colDocumentation.Visible = True
        Me.colDocumentation.VisibleIndex = 18
        Me.colDocumentation.Width = 198
        '
        'colMinloanamount
        '
        Me.colMinloanamount.Caption = "Minimum Loan"
        Me.colMinloanamount.DisplayFormat.FormatString = "c2"
        Me.colMinloanamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinloanamount.FieldName = "Minloanamount"
        Me.colMinloanamount.GroupFormat.FormatString = "c2"
        Me.colMinloanamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinloanamount.Name = "colMinloanamount"
        Me.colMinloanamount.Visible = True
        Me.colMinloanamount.VisibleIndex = 19
        Me.colMinloanamount.Width = 194
        '
        'colMaxloanamount
        '
        Me.colMaxloanamount.Caption = "Maximum Loan"
        Me.colMaxloanamount.DisplayFormat.FormatString = "c2"
        Me.colMaxloanamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMaxloanamount.FieldName = "Maxloanamount"
        Me.colMaxloanamount.GroupFormat.FormatString = "c2"
        Me.colMaxloanamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMaxloanamount.Name = "colMaxloanamount"
        Me.colMaxloanamount.Visible = True
        Me.colMaxloanamount.VisibleIndex = 20
        Me.colMaxloanamount.Width = 195
        '
        'colLienpositions
        '
        Me.colLienpositions.Caption = "Lien Positions"
        Me.colLienpositions.FieldName = "Lienpositions"
        Me.colLienpositions.Name = "colLienpositions"
        Me.colLienpositions.Visible = True
        Me.colLienpositions.VisibleIndex = 21
        Me.colLienpositions.Width = 172
        '
        'colApprovaltime
        '
        Me.colApprovaltime.Caption = "Approval Time"
        Me.colApprovaltime.FieldName = "Approvaltime"
        Me.colApprovaltime.Name = "colApprovaltime"
        Me.colApprovaltime.Visible = True
        Me.colApprovaltime.VisibleIndex = 22
        Me.colApprovaltime.Width = 182
        '
        'colMinficoscore
        '
        Me.colMinficoscore.Caption = "Minimum FICO"
        Me.colMinficoscore.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinficoscore.FieldName = "Minficoscore"
        Me.colMinficoscore.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinficoscore.Name = "colMinficoscore"
        Me.colMinficoscore.Visible = True
        Me.colMinficoscore.VisibleIndex = 23
        Me.colMinficoscore.Width = 169
        '
        'colWebsite
        '
        Me.colWebsite.Caption = "Website"
        Me.colWebsite.FieldName = "Website"
        Me.colWebsite.Name = "colWebsite"
        Me.colWebsite.Visible = True
        Me.colWebsite.VisibleIndex = 24
        Me.colWebsite.Width = 196
        '
        'colCredittypes
        '
        Me.colCredittypes.Caption = "Credit Types"
        Me.colCredittypes.ColumnEdit = Me.RepositoryItemMemoExEdit5
        Me.colCredittypes.FieldName = "Credittypes"
        Me.colCredittypes.Name = "colCredittypes"
        Me.colCredittypes.Visible = True
        Me.colCredittypes.VisibleIndex = 25
        Me.colCredittypes.Width = 177
        '
        'colCompanyname
        '
        Me.colCompanyname.Caption = "Company"
        Me.colCompanyname.FieldName = "Companyname"
        Me.colCompanyname.Name = "colCompanyname"
        Me.colCompanyname.Visible = True
        Me.colCompanyname.VisibleIndex = 0
        Me.colCompanyname.Width = 209
        '
        'colPrepaymentpenalty
        '
        Me.colPrepaymentpenalty.Caption = "Prepayment Penalty"
        Me.colPrepaymentpenalty.FieldName = "Prepaymentpenalty"
        Me.colPrepaymentpenalty.Name = "colPrepaymentpenalty"
        Me.colPrepaymentpenalty.Visible = True
        Me.colPrepaymentpenalty.VisibleIndex = 26
        Me.colPrepaymentpenalty.Width = 177
        '
        'colPoints
        '
        Me.colPoints.Caption = "Points"
        Me.colPoints.DisplayFormat.FormatString = "p"
        Me.colPoints.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPoints.FieldName = "Points"
        Me.colPoints.GroupFormat.FormatString = "p"
        Me.colPoints.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPoints.Name = "colPoints"
        Me.colPoints.Visible = True
        Me.colPoints.VisibleIndex = 27
        Me.colPoints.Width = 110
        '
        'colNotetypes
        '
        Me.colNotetypes.Caption = "Note Types"
        Me.colNotetypes.ColumnEdit = Me.RepositoryItemMemoExEdit6
        Me.colNotetypes.FieldName = "Notetypes"
        Me.colNotetypes.Name = "colNotetypes"
        Me.colNotetypes.Visible = True
        Me.colNotetypes.VisibleIndex = 28
        Me.colNotetypes.Width = 244
        '
        'colYield
        '
        Me.colYield.Caption = "Yield"
        Me.colYield.DisplayFormat.FormatString = "p"
        Me.colYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colYield.FieldName = "Yield"
        Me.colYield.GroupFormat.FormatString = "p"
        Me.colYield.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colYield.Name = "colYield"
        Me.colYield.Visible = True
        Me.colYield.VisibleIndex = 29
        Me.colYield.Width = 134
        '
        'colItv
        '
        Me.colItv.Caption = "Itv"
        Me.colItv.DisplayFormat.FormatString = "p"
        Me.colItv.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colItv.FieldName = "Itv"
        Me.colItv.GroupFormat.FormatString = "p"
        Me.colItv.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colItv.Name = "colItv"
        Me.colItv.Visible = True
        Me.colItv.VisibleIndex = 30
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'RepositoryItemMemoExEdit2
        '
        Me.RepositoryItemMemoExEdit2.AutoHeight = False
        Me.RepositoryItemMemoExEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit2.Name = "RepositoryItemMemoExEdit2"
        '
        'RepositoryItemMemoExEdit3
        '
        Me.RepositoryItemMemoExEdit3.AutoHeight = False
        Me.RepositoryItemMemoExEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit3.Name = "RepositoryItemMemoExEdit3"
        '
        'RepositoryItemMemoExEdit4
        '
        Me.RepositoryItemMemoExEdit4.AutoHeight = False
        Me.RepositoryItemMemoExEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit4.Name = "RepositoryItemMemoExEdit4"
        '
        'RepositoryItemMemoExEdit5
        '
        Me.RepositoryItemMemoExEdit5.AutoHeight = False
        Me.RepositoryItemMemoExEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit5.Name = "RepositoryItemMemoExEdit5"
        '
        'RepositoryItemMemoExEdit6
        '
        Me.RepositoryItemMemoExEdit6.AutoHeight = False
        Me.RepositoryItemMemoExEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit6.Name = "RepositoryItemMemoExEdit6"
        '
        'uiNoteBuyerLenderList
        '
        Me.Name = "uiNoteBuyerLenderList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCounty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWorkphone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMobile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatetimestamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFundingtime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaxltv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertytypes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDealtypes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLoanterm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLendingarea As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocumentation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMinloanamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaxloanamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLienpositions As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colApprovaltime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMinficoscore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWebsite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCredittypes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompanyname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrepaymentpenalty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoints As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNotetypes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoExEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoExEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoExEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoExEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoExEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit

End Class
