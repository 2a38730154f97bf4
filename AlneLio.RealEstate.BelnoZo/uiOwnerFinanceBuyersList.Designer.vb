<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiOwnerFinanceBuyersList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiOwnerFinanceBuyersList))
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
        Me.colPricerange = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDownpayment = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCreditscore = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFundingtype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMonthlyincome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMonthlypayment = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIncometype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLeadtype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMoveindate = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colName, Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colCounty, Me.colPhone, Me.colFax, Me.colWorkphone, Me.colMobile, Me.colEmail, Me.colCreatetimestamp, Me.colFirstname, Me.colLastname, Me.colPricerange, Me.colDownpayment, Me.colCreditscore, Me.colFundingtype, Me.colMonthlyincome, Me.colMonthlypayment, Me.colIncometype, Me.colLeadtype, Me.colMoveindate})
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
        Me.colName.VisibleIndex = 0
        Me.colName.Width = 183
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 3
        Me.colAddress.Width = 183
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 4
        Me.colCity.Width = 175
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 5
        Me.colState.Width = 138
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 6
        Me.colZip.Width = 102
        '
        'colCounty
        '
        Me.colCounty.Caption = "County"
        Me.colCounty.FieldName = "County"
        Me.colCounty.Name = "colCounty"
        Me.colCounty.Visible = True
        Me.colCounty.VisibleIndex = 7
        Me.colCounty.Width = 153
        '
        'colPhone
        '
        Me.colPhone.Caption = "Phone"
        Me.colPhone.FieldName = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.Visible = True
        Me.colPhone.VisibleIndex = 8
        Me.colPhone.Width = 129
        '
        'colFax
        '
        Me.colFax.Caption = "Fax"
        Me.colFax.FieldName = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.Visible = True
        Me.colFax.VisibleIndex = 9
        Me.colFax.Width = 141
        '
        'colWorkphone
        '
        Me.colWorkphone.Caption = "Work Phone"
        Me.colWorkphone.FieldName = "Workphone"
        Me.colWorkphone.Name = "colWorkphone"
        Me.colWorkphone.Visible = True
        Me.colWorkphone.VisibleIndex = 10
        Me.colWorkphone.Width = 131
        '
        'colMobile
        '
        Me.colMobile.Caption = "Mobile"
        Me.colMobile.FieldName = "Mobile"
        Me.colMobile.Name = "colMobile"
        Me.colMobile.Visible = True
        Me.colMobile.VisibleIndex = 11
        Me.colMobile.Width = 144
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 12
        Me.colEmail.Width = 198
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
        Me.colCreatetimestamp.Width = 157
        '
        'colFirstname
        '
        Me.colFirstname.Caption = "First Name"
        Me.colFirstname.FieldName = "Firstname"
        Me.colFirstname.Name = "colFirstname"
        Me.colFirstname.Visible = True
        Me.colFirstname.VisibleIndex = 1
        Me.colFirstname.Width = 161
        '
        'colLastname
        '
        Me.colLastname.Caption = "Last Name"
        Me.colLastname.FieldName = "Lastname"
        Me.colLastname.Name = "colLastname"
        Me.colLastname.Visible = True
        Me.colLastname.VisibleIndex = 2
        Me.colLastname.Width = 143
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
        Me.colPricerange.VisibleIndex = 13
        Me.colPricerange.Width = 178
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
        Me.colDownpayment.VisibleIndex = 14
        Me.colDownpayment.Width = 142
        '
        'colCreditscore
        '
        Me.colCreditscore.Caption = "Credit Score"
        Me.colCreditscore.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCreditscore.FieldName = "Creditscore"
        Me.colCreditscore.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCreditscore.Name = "colCreditscore"
        Me.colCreditscore.Visible = True
        Me.colCreditscore.VisibleIndex = 15
        Me.colCreditscore.Width = 157
        '
        'colFundingtype
        '
        Me.colFundingtype.Caption = "Funding Type"
        Me.colFundingtype.FieldName = "Fundingtype"
        Me.colFundingtype.Name = "colFundingtype"
        Me.colFundingtype.Visible = True
        Me.colFundingtype.VisibleIndex = 16
        Me.colFundingtype.Width = 149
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
        Me.colMonthlyincome.VisibleIndex = 17
        Me.colMonthlyincome.Width = 131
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
        Me.colMonthlypayment.VisibleIndex = 18
        Me.colMonthlypayment.Width = 146
        '
        'colIncometype
        '
        Me.colIncometype.Caption = "Income Type"
        Me.colIncometype.FieldName = "Incometype"
        Me.colIncometype.Name = "colIncometype"
        Me.colIncometype.Visible = True
        Me.colIncometype.VisibleIndex = 19
        Me.colIncometype.Width = 138
        '
        'colLeadtype
        '
        Me.colLeadtype.Caption = "Lead Type"
        Me.colLeadtype.FieldName = "Leadtype"
        Me.colLeadtype.Name = "colLeadtype"
        Me.colLeadtype.Visible = True
        Me.colLeadtype.VisibleIndex = 20
        Me.colLeadtype.Width = 161
        '
        'colMoveindate
        '
        Me.colMoveindate.Caption = "Move In"
        Me.colMoveindate.DisplayFormat.FormatString = "d"
        Me.colMoveindate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMoveindate.FieldName = "Moveindate"
        Me.colMoveindate.GroupFormat.FormatString = "d"
        Me.colMoveindate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMoveindate.Name = "colMoveindate"
        Me.colMoveindate.Visible = True
        Me.colMoveindate.VisibleIndex = 21
        Me.colMoveindate.Width = 108
        '
        'uiOwnerFinanceBuyersList
        '
        Me.Name = "uiOwnerFinanceBuyersList"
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
    Friend WithEvents colPricerange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDownpayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreditscore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFundingtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthlyincome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthlypayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIncometype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLeadtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMoveindate As DevExpress.XtraGrid.Columns.GridColumn

End Class
