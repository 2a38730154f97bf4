<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiPrivateLenderList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiPrivateLenderList))
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCounty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPhone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colWorkphone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMobile = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCreatetimestamp = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFirstname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLastname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFundingtime = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMaxltv = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPropertytypes = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDealtypes = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLoanterm = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLendingarea = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDocumentation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMinloanamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMaxloanamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLienpositions = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colApprovaltime = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMinficoscore = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colWebsite = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCredittypes = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCompanyname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrepaymentpenalty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPoints = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrivatetype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFicoscore = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGrosssalary = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInterestrate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLeadtype = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colName, Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colCounty, Me.colPhone, Me.colFax, Me.colWorkphone, Me.colMobile, Me.colEmail, Me.colCreatetimestamp, Me.colFirstname, Me.colLastname, Me.colFundingtime, Me.colMaxltv, Me.colPropertytypes, Me.colDealtypes, Me.colLoanterm, Me.colLendingarea, Me.colDocumentation, Me.colMinloanamount, Me.colMaxloanamount, Me.colLienpositions, Me.colApprovaltime, Me.colMinficoscore, Me.colWebsite, Me.colCredittypes, Me.colCompanyname, Me.colPrepaymentpenalty, Me.colPoints, Me.colPrivatetype, Me.colFicoscore, Me.colGrosssalary, Me.colInterestrate, Me.colLeadtype})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colName
        '
        Me.colName.Caption = "Name"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 1
        Me.colName.Width = 178
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 4
        Me.colAddress.Width = 264
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 5
        Me.colCity.Width = 169
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 6
        Me.colState.Width = 99
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 7
        '
        'colCounty
        '
        Me.colCounty.Caption = "County"
        Me.colCounty.FieldName = "County"
        Me.colCounty.Name = "colCounty"
        Me.colCounty.Visible = True
        Me.colCounty.VisibleIndex = 8
        Me.colCounty.Width = 181
        '
        'colPhone
        '
        Me.colPhone.Caption = "Phone"
        Me.colPhone.FieldName = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.Visible = True
        Me.colPhone.VisibleIndex = 9
        Me.colPhone.Width = 146
        '
        'colFax
        '
        Me.colFax.Caption = "Fax"
        Me.colFax.FieldName = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.Visible = True
        Me.colFax.VisibleIndex = 10
        Me.colFax.Width = 129
        '
        'colWorkphone
        '
        Me.colWorkphone.Caption = "Work Phone"
        Me.colWorkphone.FieldName = "Workphone"
        Me.colWorkphone.Name = "colWorkphone"
        Me.colWorkphone.Visible = True
        Me.colWorkphone.VisibleIndex = 11
        Me.colWorkphone.Width = 135
        '
        'colMobile
        '
        Me.colMobile.Caption = "Mobile"
        Me.colMobile.FieldName = "Mobile"
        Me.colMobile.Name = "colMobile"
        Me.colMobile.Visible = True
        Me.colMobile.VisibleIndex = 12
        Me.colMobile.Width = 152
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 13
        Me.colEmail.Width = 223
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
        Me.colCreatetimestamp.Width = 212
        '
        'colFirstname
        '
        Me.colFirstname.Caption = "First Name"
        Me.colFirstname.FieldName = "Firstname"
        Me.colFirstname.Name = "colFirstname"
        Me.colFirstname.Visible = True
        Me.colFirstname.VisibleIndex = 2
        Me.colFirstname.Width = 141
        '
        'colLastname
        '
        Me.colLastname.Caption = "Last Name"
        Me.colLastname.FieldName = "Lastname"
        Me.colLastname.Name = "colLastname"
        Me.colLastname.Visible = True
        Me.colLastname.VisibleIndex = 3
        Me.colLastname.Width = 143
        '
        'colFundingtime
        '
        Me.colFundingtime.Caption = "Funding Time"
        Me.colFundingtime.FieldName = "Fundingtime"
        Me.colFundingtime.Name = "colFundingtime"
        Me.colFundingtime.Visible = True
        Me.colFundingtime.VisibleIndex = 14
        Me.colFundingtime.Width = 193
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
        Me.colMaxltv.VisibleIndex = 15
        Me.colMaxltv.Width = 235
        '
        'colPropertytypes
        '
        Me.colPropertytypes.Caption = "Property Types"
        Me.colPropertytypes.FieldName = "Propertytypes"
        Me.colPropertytypes.Name = "colPropertytypes"
        Me.colPropertytypes.Visible = True
        Me.colPropertytypes.VisibleIndex = 16
        Me.colPropertytypes.Width = 197
        '
        'colDealtypes
        '
        Me.colDealtypes.Caption = "Deal Types"
        Me.colDealtypes.FieldName = "Dealtypes"
        Me.colDealtypes.Name = "colDealtypes"
        Me.colDealtypes.Visible = True
        Me.colDealtypes.VisibleIndex = 17
        Me.colDealtypes.Width = 183
        '
        'colLoanterm
        '
        Me.colLoanterm.Caption = "Loan Term"
        Me.colLoanterm.FieldName = "Loanterm"
        Me.colLoanterm.Name = "colLoanterm"
        Me.colLoanterm.Visible = True
        Me.colLoanterm.VisibleIndex = 18
        Me.colLoanterm.Width = 192
        '
        'colLendingarea
        '
        Me.colLendingarea.Caption = "Lending Area"
        Me.colLendingarea.FieldName = "Lendingarea"
        Me.colLendingarea.Name = "colLendingarea"
        Me.colLendingarea.Visible = True
        Me.colLendingarea.VisibleIndex = 19
        Me.colLendingarea.Width = 189
        '
        'colDocumentation
        '
        Me.colDocumentation.Caption = "Documentation"
        Me.colDocumentation.FieldName = "Documentation"
        Me.colDocumentation.Name = "colDocumentation"
        Me.colDocumentation.Visible = True
        Me.colDocumentation.VisibleIndex = 20
        Me.colDocumentation.Width = 217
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
        Me.colMinloanamount.VisibleIndex = 21
        Me.colMinloanamount.Width = 181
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
        Me.colMaxloanamount.VisibleIndex = 22
        Me.colMaxloanamount.Width = 165
        '
        'colLienpositions
        '
        Me.colLienpositions.Caption = "Lien Positions"
        Me.colLienpositions.FieldName = "Lienpositions"
        Me.colLienpositions.Name = "colLienpositions"
        Me.colLienpositions.Visible = True
        Me.colLienpositions.VisibleIndex = 23
        Me.colLienpositions.Width = 174
        '
        'colApprovaltime
        '
        Me.colApprovaltime.Caption = "Approval Time"
        Me.colApprovaltime.FieldName = "Approvaltime"
        Me.colApprovaltime.Name = "colApprovaltime"
        Me.colApprovaltime.Visible = True
        Me.colApprovaltime.VisibleIndex = 24
        Me.colApprovaltime.Width = 204
        '
        'colMinficoscore
        '
        Me.colMinficoscore.Caption = "Minimum FICO"
        Me.colMinficoscore.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinficoscore.FieldName = "Minficoscore"
        Me.colMinficoscore.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinficoscore.Name = "colMinficoscore"
        Me.colMinficoscore.Visible = True
        Me.colMinficoscore.VisibleIndex = 25
        Me.colMinficoscore.Width = 223
        '
        'colWebsite
        '
        Me.colWebsite.Caption = "Website"
        Me.colWebsite.FieldName = "Website"
        Me.colWebsite.Name = "colWebsite"
        Me.colWebsite.Visible = True
        Me.colWebsite.VisibleIndex = 26
        Me.colWebsite.Width = 186
        '
        'colCredittypes
        '
        Me.colCredittypes.Caption = "Credit Types"
        Me.colCredittypes.FieldName = "Credittypes"
        Me.colCredittypes.Name = "colCredittypes"
        Me.colCredittypes.Visible = True
        Me.colCredittypes.VisibleIndex = 27
        Me.colCredittypes.Width = 184
        '
        'colCompanyname
        '
        Me.colCompanyname.Caption = "Company"
        Me.colCompanyname.FieldName = "Companyname"
        Me.colCompanyname.Name = "colCompanyname"
        Me.colCompanyname.Visible = True
        Me.colCompanyname.VisibleIndex = 0
        Me.colCompanyname.Width = 198
        '
        'colPrepaymentpenalty
        '
        Me.colPrepaymentpenalty.Caption = "Prepayment Penalty"
        Me.colPrepaymentpenalty.FieldName = "Prepaymentpenalty"
        Me.colPrepaymentpenalty.Name = "colPrepaymentpenalty"
        Me.colPrepaymentpenalty.Visible = True
        Me.colPrepaymentpenalty.VisibleIndex = 28
        Me.colPrepaymentpenalty.Width = 151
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
        Me.colPoints.VisibleIndex = 29
        Me.colPoints.Width = 132
        '
        'colPrivatetype
        '
        Me.colPrivatetype.Caption = "Private Type"
        Me.colPrivatetype.FieldName = "Privatetype"
        Me.colPrivatetype.Name = "colPrivatetype"
        Me.colPrivatetype.Visible = True
        Me.colPrivatetype.VisibleIndex = 30
        Me.colPrivatetype.Width = 169
        '
        'colFicoscore
        '
        Me.colFicoscore.Caption = "FICO"
        Me.colFicoscore.FieldName = "Ficoscore"
        Me.colFicoscore.Name = "colFicoscore"
        Me.colFicoscore.Visible = True
        Me.colFicoscore.VisibleIndex = 31
        Me.colFicoscore.Width = 139
        '
        'colGrosssalary
        '
        Me.colGrosssalary.Caption = "Monthly Income"
        Me.colGrosssalary.DisplayFormat.FormatString = "c2"
        Me.colGrosssalary.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGrosssalary.FieldName = "Grosssalary"
        Me.colGrosssalary.GroupFormat.FormatString = "c2"
        Me.colGrosssalary.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGrosssalary.Name = "colGrosssalary"
        Me.colGrosssalary.Visible = True
        Me.colGrosssalary.VisibleIndex = 32
        Me.colGrosssalary.Width = 172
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
        Me.colInterestrate.VisibleIndex = 33
        Me.colInterestrate.Width = 161
        '
        'colLeadtype
        '
        Me.colLeadtype.Caption = "Lead Type"
        Me.colLeadtype.FieldName = "Leadtype"
        Me.colLeadtype.Name = "colLeadtype"
        Me.colLeadtype.Visible = True
        Me.colLeadtype.VisibleIndex = 34
        Me.colLeadtype.Width = 161
        '
        'uiPrivateLenderList
        '
        Me.Name = "uiPrivateLenderList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents colFirstname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastname As DevExpress.XtraGrid.Columns.GridColumn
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
    Friend WithEvents colPrivatetype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFicoscore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGrosssalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInterestrate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLeadtype As DevExpress.XtraGrid.Columns.GridColumn

End Class
