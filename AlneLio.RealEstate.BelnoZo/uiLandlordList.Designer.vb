Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiLandlordList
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
        Me.colFirstname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPricerange = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDownpayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFundingtype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonthlyincome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonthlypayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIncometype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLeadtype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompanyname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMincashflow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyamount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatetimestamp = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCreatetimestamp, Me.colCompanyname, Me.colName, Me.colFirstname, Me.colLastname, Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colCounty, Me.colPhone, Me.colFax, Me.colWorkphone, Me.colMobile, Me.colEmail, Me.colPricerange, Me.colDownpayment, Me.colFundingtype, Me.colMonthlyincome, Me.colMonthlypayment, Me.colIncometype, Me.colLeadtype, Me.colMincashflow, Me.colPropertyamount})
        Me.GridView1.OptionsBehavior.AllowPartialRedrawOnScrolling = False
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colPropertyamount, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colName
        '
        Me.colName.Caption = "Name"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 1
        Me.colName.Width = 182
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 4
        Me.colAddress.Width = 188
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 5
        Me.colCity.Width = 180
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
        Me.colZip.Width = 158
        '
        'colCounty
        '
        Me.colCounty.Caption = "County"
        Me.colCounty.FieldName = "County"
        Me.colCounty.Name = "colCounty"
        Me.colCounty.Visible = True
        Me.colCounty.VisibleIndex = 8
        Me.colCounty.Width = 166
        '
        'colPhone
        '
        Me.colPhone.Caption = "Phone"
        Me.colPhone.FieldName = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.Visible = True
        Me.colPhone.VisibleIndex = 9
        Me.colPhone.Width = 135
        '
        'colFax
        '
        Me.colFax.Caption = "Fax"
        Me.colFax.FieldName = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.Visible = True
        Me.colFax.VisibleIndex = 10
        Me.colFax.Width = 123
        '
        'colWorkphone
        '
        Me.colWorkphone.Caption = "Work Phone"
        Me.colWorkphone.FieldName = "Workphone"
        Me.colWorkphone.Name = "colWorkphone"
        Me.colWorkphone.Visible = True
        Me.colWorkphone.VisibleIndex = 11
        Me.colWorkphone.Width = 138
        '
        'colMobile
        '
        Me.colMobile.Caption = "Mobile"
        Me.colMobile.FieldName = "Mobile"
        Me.colMobile.Name = "colMobile"
        Me.colMobile.Visible = True
        Me.colMobile.VisibleIndex = 12
        Me.colMobile.Width = 127
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 13
        Me.colEmail.Width = 180
        '
        'colFirstname
        '
        Me.colFirstname.Caption = "First Name"
        Me.colFirstname.FieldName = "Firstname"
        Me.colFirstname.Name = "colFirstname"
        Me.colFirstname.Visible = True
        Me.colFirstname.VisibleIndex = 2
        Me.colFirstname.Width = 145
        '
        'colLastname
        '
        Me.colLastname.Caption = "Last Name"
        Me.colLastname.FieldName = "Lastname"
        Me.colLastname.Name = "colLastname"
        Me.colLastname.Visible = True
        Me.colLastname.VisibleIndex = 3
        Me.colLastname.Width = 174
        '
        'colPricerange
        '
        Me.colPricerange.Caption = "Price Range"
        Me.colPricerange.FieldName = "Pricerange"
        Me.colPricerange.Name = "colPricerange"
        Me.colPricerange.Visible = True
        Me.colPricerange.VisibleIndex = 14
        Me.colPricerange.Width = 165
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
        Me.colDownpayment.Width = 144
        '
        'colFundingtype
        '
        Me.colFundingtype.Caption = "Funding Type"
        Me.colFundingtype.FieldName = "Fundingtype"
        Me.colFundingtype.Name = "colFundingtype"
        Me.colFundingtype.Visible = True
        Me.colFundingtype.VisibleIndex = 16
        Me.colFundingtype.Width = 235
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
        Me.colMonthlyincome.Width = 135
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
        Me.colMonthlypayment.Width = 131
        '
        'colIncometype
        '
        Me.colIncometype.Caption = "Income Type"
        Me.colIncometype.FieldName = "Incometype"
        Me.colIncometype.Name = "colIncometype"
        Me.colIncometype.Visible = True
        Me.colIncometype.VisibleIndex = 19
        Me.colIncometype.Width = 132
        '
        'colLeadtype
        '
        Me.colLeadtype.Caption = "Lead Type"
        Me.colLeadtype.FieldName = "Leadtype"
        Me.colLeadtype.Name = "colLeadtype"
        Me.colLeadtype.Visible = True
        Me.colLeadtype.VisibleIndex = 21
        Me.colLeadtype.Width = 121
        '
        'colCompanyname
        '
        Me.colCompanyname.Caption = "Company Name"
        Me.colCompanyname.FieldName = "Companyname"
        Me.colCompanyname.Name = "colCompanyname"
        Me.colCompanyname.Visible = True
        Me.colCompanyname.VisibleIndex = 0
        Me.colCompanyname.Width = 219
        '
        'colMincashflow
        '
        Me.colMincashflow.Caption = "Minimum Cashflow"
        Me.colMincashflow.DisplayFormat.FormatString = "c2"
        Me.colMincashflow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMincashflow.FieldName = "Mincashflow"
        Me.colMincashflow.GroupFormat.FormatString = "c2"
        Me.colMincashflow.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMincashflow.Name = "colMincashflow"
        Me.colMincashflow.Visible = True
        Me.colMincashflow.VisibleIndex = 22
        Me.colMincashflow.Width = 136
        '
        'colPropertyamount
        '
        Me.colPropertyamount.Caption = "Property Quantity"
        Me.colPropertyamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPropertyamount.FieldName = "Propertyamount"
        Me.colPropertyamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPropertyamount.Name = "colPropertyamount"
        Me.colPropertyamount.Visible = True
        Me.colPropertyamount.VisibleIndex = 20
        Me.colPropertyamount.Width = 180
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
        Me.colCreatetimestamp.Width = 170
        '
        'uiLandlordList
        '
        Me.Name = "uiLandlordList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colCompanyname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastname As DevExpress.XtraGrid.Columns.GridColumn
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
    Friend WithEvents colPricerange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDownpayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFundingtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthlyincome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthlypayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIncometype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLeadtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMincashflow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatetimestamp As DevExpress.XtraGrid.Columns.GridColumn
End Class
