<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiRehabBuyersList
    Inherits AlneLio.RealEstate.BelnoZo.uiListBase

    'Form overrides dispose to clean up the component list.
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
        Me.colFirstname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLastname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPricerange = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDownpayment = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCreditscore = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFundingtype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMonthlyincome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMonthlypayment = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIncometype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLeadtype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMinimumprofit = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPropertyquantity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCompanyname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colCompanyname, Me.colName, Me.colFirstname, Me.colLastname, Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colCounty, Me.colPhone, Me.colFax, Me.colWorkphone, Me.colMobile, Me.colEmail, Me.colPricerange, Me.colDownpayment, Me.colCreditscore, Me.colFundingtype, Me.colMonthlyincome, Me.colMonthlypayment, Me.colIncometype, Me.colLeadtype, Me.colMinimumprofit, Me.colPropertyquantity})
        Me.GridView1.OptionsBehavior.AllowPartialRedrawOnScrolling = False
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
        Me.colName.Width = 192
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 4
        Me.colAddress.Width = 211
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 5
        Me.colCity.Width = 160
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 6
        Me.colState.Width = 106
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 7
        Me.colZip.Width = 150
        '
        'colCounty
        '
        Me.colCounty.Caption = "County"
        Me.colCounty.FieldName = "County"
        Me.colCounty.Name = "colCounty"
        Me.colCounty.Visible = True
        Me.colCounty.VisibleIndex = 8
        Me.colCounty.Width = 161
        '
        'colPhone
        '
        Me.colPhone.Caption = "Phone"
        Me.colPhone.FieldName = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.Visible = True
        Me.colPhone.VisibleIndex = 9
        Me.colPhone.Width = 121
        '
        'colFax
        '
        Me.colFax.Caption = "Fax"
        Me.colFax.FieldName = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.Visible = True
        Me.colFax.VisibleIndex = 10
        Me.colFax.Width = 126
        '
        'colWorkphone
        '
        Me.colWorkphone.Caption = "Work Phone"
        Me.colWorkphone.FieldName = "Workphone"
        Me.colWorkphone.Name = "colWorkphone"
        Me.colWorkphone.Visible = True
        Me.colWorkphone.VisibleIndex = 11
        Me.colWorkphone.Width = 147
        '
        'colMobile
        '
        Me.colMobile.Caption = "Mobile"
        Me.colMobile.FieldName = "Mobile"
        Me.colMobile.Name = "colMobile"
        Me.colMobile.Visible = True
        Me.colMobile.VisibleIndex = 12
        Me.colMobile.Width = 129
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 13
        Me.colEmail.Width = 208
        '
        'colFirstname
        '
        Me.colFirstname.Caption = "First Name"
        Me.colFirstname.FieldName = "Firstname"
        Me.colFirstname.Name = "colFirstname"
        Me.colFirstname.Visible = True
        Me.colFirstname.VisibleIndex = 2
        Me.colFirstname.Width = 187
        '
        'colLastname
        '
        Me.colLastname.Caption = "Last Name"
        Me.colLastname.FieldName = "Lastname"
        Me.colLastname.Name = "colLastname"
        Me.colLastname.Visible = True
        Me.colLastname.VisibleIndex = 3
        Me.colLastname.Width = 184
        '
        'colPricerange
        '
        Me.colPricerange.Caption = "Price Range"
        Me.colPricerange.DisplayFormat.FormatString = "c2"
        Me.colPricerange.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPricerange.FieldName = "Pricerange"
        Me.colPricerange.GroupFormat.FormatString = "c2"
        Me.colPricerange.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPricerange.Name = "colPricerange"
        Me.colPricerange.Visible = True
        Me.colPricerange.VisibleIndex = 14
        Me.colPricerange.Width = 179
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
        Me.colDownpayment.VisibleIndex = 15
        Me.colDownpayment.Width = 157
        '
        'colCreditscore
        '
        Me.colCreditscore.Caption = "Credit Score"
        Me.colCreditscore.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCreditscore.FieldName = "Creditscore"
        Me.colCreditscore.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCreditscore.Name = "colCreditscore"
        Me.colCreditscore.Visible = True
        Me.colCreditscore.VisibleIndex = 16
        Me.colCreditscore.Width = 131
        '
        'colFundingtype
        '
        Me.colFundingtype.Caption = "Funding Type"
        Me.colFundingtype.FieldName = "Fundingtype"
        Me.colFundingtype.Name = "colFundingtype"
        Me.colFundingtype.Visible = True
        Me.colFundingtype.VisibleIndex = 17
        Me.colFundingtype.Width = 137
        '
        'colMonthlyincome
        '
        Me.colMonthlyincome.Caption = "Monthly Income"
        Me.colMonthlyincome.DisplayFormat.FormatString = "c2"
        Me.colMonthlyincome.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonthlyincome.FieldName = "Monthlyincome"
        Me.colMonthlyincome.GroupFormat.FormatString = "c2"
        Me.colMonthlyincome.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonthlyincome.Name = "colMonthlyincome"
        Me.colMonthlyincome.Visible = True
        Me.colMonthlyincome.VisibleIndex = 18
        Me.colMonthlyincome.Width = 191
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
        Me.colMonthlypayment.VisibleIndex = 19
        Me.colMonthlypayment.Width = 153
        '
        'colIncometype
        '
        Me.colIncometype.Caption = "Income Type"
        Me.colIncometype.FieldName = "Incometype"
        Me.colIncometype.Name = "colIncometype"
        Me.colIncometype.Visible = True
        Me.colIncometype.VisibleIndex = 20
        Me.colIncometype.Width = 153
        '
        'colLeadtype
        '
        Me.colLeadtype.Caption = "Lead Type"
        Me.colLeadtype.FieldName = "Leadtype"
        Me.colLeadtype.Name = "colLeadtype"
        Me.colLeadtype.Visible = True
        Me.colLeadtype.VisibleIndex = 21
        Me.colLeadtype.Width = 174
        '
        'colMinimumprofit
        '
        Me.colMinimumprofit.Caption = "Minimum Profit"
        Me.colMinimumprofit.DisplayFormat.FormatString = "c2"
        Me.colMinimumprofit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinimumprofit.FieldName = "Minimumprofit"
        Me.colMinimumprofit.GroupFormat.FormatString = "c2"
        Me.colMinimumprofit.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinimumprofit.Name = "colMinimumprofit"
        Me.colMinimumprofit.Visible = True
        Me.colMinimumprofit.VisibleIndex = 22
        Me.colMinimumprofit.Width = 155
        '
        'colPropertyquantity
        '
        Me.colPropertyquantity.Caption = "Property Quantity"
        Me.colPropertyquantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPropertyquantity.FieldName = "Propertyquantity"
        Me.colPropertyquantity.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPropertyquantity.Name = "colPropertyquantity"
        Me.colPropertyquantity.Visible = True
        Me.colPropertyquantity.VisibleIndex = 23
        Me.colPropertyquantity.Width = 108
        '
        'colCompanyname
        '
        Me.colCompanyname.Caption = "Company Name"
        Me.colCompanyname.FieldName = "Companyname"
        Me.colCompanyname.Name = "colCompanyname"
        Me.colCompanyname.Visible = True
        Me.colCompanyname.VisibleIndex = 0
        Me.colCompanyname.Width = 184
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Date Created"
        Me.GridColumn1.DisplayFormat.FormatString = "d"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.FieldName = "Createtimestamp"
        Me.GridColumn1.GroupFormat.FormatString = "d"
        Me.GridColumn1.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 200
        '
        'uiRehabBuyersList
        '
        Me.Name = "uiRehabBuyersList"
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
    Friend WithEvents colFirstname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPricerange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDownpayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreditscore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFundingtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthlyincome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthlypayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIncometype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLeadtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMinimumprofit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyquantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompanyname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn

End Class
