<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiLienList
    Inherits uiListBase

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
        Me.colLender = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStartdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLienposition = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLienamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLoancost = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrepaypenalty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPaymentamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPaymentschedule = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPaymenttype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInterestrate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBalloonamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBalloondate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRecordingdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLoantype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLoanterm = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBpocontact = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBpoamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAuctionamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAuctiondate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAuctionwinnername = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAuctionwinningamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBookliber = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBookpage = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRedemptiondate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLoannumber = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNod = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colArrearsamount = New DevExpress.XtraGrid.Columns.GridColumn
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLender, Me.colStartdate, Me.colLienposition, Me.colLienamount, Me.colLoancost, Me.colPrepaypenalty, Me.colPaymentamount, Me.colPaymentschedule, Me.colPaymenttype, Me.colInterestrate, Me.colBalloonamount, Me.colBalloondate, Me.colRecordingdate, Me.colLoantype, Me.colLoanterm, Me.colBpocontact, Me.colBpoamount, Me.colAuctionamount, Me.colAuctiondate, Me.colAuctionwinnername, Me.colAuctionwinningamount, Me.colBookliber, Me.colBookpage, Me.colRedemptiondate, Me.colLoannumber, Me.colNod, Me.colArrearsamount})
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
        'colLender
        '
        Me.colLender.Caption = "Lender"
        Me.colLender.FieldName = "Companyname"
        Me.colLender.Name = "colLender"
        Me.colLender.Visible = True
        Me.colLender.VisibleIndex = 0
        Me.colLender.Width = 119
        '
        'colStartdate
        '
        Me.colStartdate.Caption = "Start Date"
        Me.colStartdate.DisplayFormat.FormatString = "d"
        Me.colStartdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartdate.FieldName = "Startdate"
        Me.colStartdate.GroupFormat.FormatString = "d"
        Me.colStartdate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartdate.Name = "colStartdate"
        Me.colStartdate.Visible = True
        Me.colStartdate.VisibleIndex = 4
        Me.colStartdate.Width = 124
        '
        'colLienposition
        '
        Me.colLienposition.Caption = "Lien Position"
        Me.colLienposition.FieldName = "Lienposition"
        Me.colLienposition.Name = "colLienposition"
        Me.colLienposition.Visible = True
        Me.colLienposition.VisibleIndex = 2
        Me.colLienposition.Width = 150
        '
        'colLienamount
        '
        Me.colLienamount.Caption = "Lien Amount"
        Me.colLienamount.DisplayFormat.FormatString = "c2"
        Me.colLienamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLienamount.FieldName = "Lienamount"
        Me.colLienamount.GroupFormat.FormatString = "c2"
        Me.colLienamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLienamount.Name = "colLienamount"
        Me.colLienamount.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colLienamount.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colLienamount.Visible = True
        Me.colLienamount.VisibleIndex = 3
        Me.colLienamount.Width = 156
        '
        'colLoancost
        '
        Me.colLoancost.Caption = "Loan Cost"
        Me.colLoancost.DisplayFormat.FormatString = "c2"
        Me.colLoancost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLoancost.FieldName = "Loancost"
        Me.colLoancost.GroupFormat.FormatString = "c2"
        Me.colLoancost.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLoancost.Name = "colLoancost"
        Me.colLoancost.Visible = True
        Me.colLoancost.VisibleIndex = 5
        Me.colLoancost.Width = 121
        '
        'colPrepaypenalty
        '
        Me.colPrepaypenalty.Caption = "Prepay Penalty"
        Me.colPrepaypenalty.FieldName = "Prepaypenalty"
        Me.colPrepaypenalty.Name = "colPrepaypenalty"
        Me.colPrepaypenalty.Visible = True
        Me.colPrepaypenalty.VisibleIndex = 6
        Me.colPrepaypenalty.Width = 125
        '
        'colPaymentamount
        '
        Me.colPaymentamount.Caption = "Payment Amount"
        Me.colPaymentamount.DisplayFormat.FormatString = "c2"
        Me.colPaymentamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPaymentamount.FieldName = "Paymentamount"
        Me.colPaymentamount.GroupFormat.FormatString = "c2"
        Me.colPaymentamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPaymentamount.Name = "colPaymentamount"
        Me.colPaymentamount.Visible = True
        Me.colPaymentamount.VisibleIndex = 7
        Me.colPaymentamount.Width = 151
        '
        'colPaymentschedule
        '
        Me.colPaymentschedule.Caption = "Payment Schedule"
        Me.colPaymentschedule.FieldName = "Paymentschedule"
        Me.colPaymentschedule.Name = "colPaymentschedule"
        Me.colPaymentschedule.Visible = True
        Me.colPaymentschedule.VisibleIndex = 8
        Me.colPaymentschedule.Width = 143
        '
        'colPaymenttype
        '
        Me.colPaymenttype.Caption = "Payment Type"
        Me.colPaymenttype.FieldName = "Paymenttype"
        Me.colPaymenttype.Name = "colPaymenttype"
        Me.colPaymenttype.Visible = True
        Me.colPaymenttype.VisibleIndex = 9
        Me.colPaymenttype.Width = 143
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
        Me.colInterestrate.VisibleIndex = 10
        Me.colInterestrate.Width = 133
        '
        'colBalloonamount
        '
        Me.colBalloonamount.Caption = "Balloon Amount"
        Me.colBalloonamount.DisplayFormat.FormatString = "c2"
        Me.colBalloonamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBalloonamount.FieldName = "Balloonamount"
        Me.colBalloonamount.GroupFormat.FormatString = "c2"
        Me.colBalloonamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBalloonamount.Name = "colBalloonamount"
        Me.colBalloonamount.Visible = True
        Me.colBalloonamount.VisibleIndex = 11
        Me.colBalloonamount.Width = 151
        '
        'colBalloondate
        '
        Me.colBalloondate.Caption = "Balloon Date"
        Me.colBalloondate.DisplayFormat.FormatString = "d"
        Me.colBalloondate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colBalloondate.FieldName = "Balloondate"
        Me.colBalloondate.GroupFormat.FormatString = "d"
        Me.colBalloondate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colBalloondate.Name = "colBalloondate"
        Me.colBalloondate.Visible = True
        Me.colBalloondate.VisibleIndex = 12
        Me.colBalloondate.Width = 124
        '
        'colRecordingdate
        '
        Me.colRecordingdate.Caption = "Recording Date"
        Me.colRecordingdate.DisplayFormat.FormatString = "d"
        Me.colRecordingdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colRecordingdate.FieldName = "Recordingdate"
        Me.colRecordingdate.GroupFormat.FormatString = "d"
        Me.colRecordingdate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colRecordingdate.Name = "colRecordingdate"
        Me.colRecordingdate.Visible = True
        Me.colRecordingdate.VisibleIndex = 1
        Me.colRecordingdate.Width = 124
        '
        'colLoantype
        '
        Me.colLoantype.Caption = "Loan Type"
        Me.colLoantype.FieldName = "Loantype"
        Me.colLoantype.Name = "colLoantype"
        Me.colLoantype.Visible = True
        Me.colLoantype.VisibleIndex = 13
        Me.colLoantype.Width = 135
        '
        'colLoanterm
        '
        Me.colLoanterm.Caption = "Loan Term"
        Me.colLoanterm.FieldName = "Loanterm"
        Me.colLoanterm.Name = "colLoanterm"
        Me.colLoanterm.Visible = True
        Me.colLoanterm.VisibleIndex = 14
        Me.colLoanterm.Width = 121
        '
        'colBpocontact
        '
        Me.colBpocontact.Caption = "BPO Contact"
        Me.colBpocontact.FieldName = "Bpocontact"
        Me.colBpocontact.Name = "colBpocontact"
        Me.colBpocontact.Visible = True
        Me.colBpocontact.VisibleIndex = 15
        Me.colBpocontact.Width = 128
        '
        'colBpoamount
        '
        Me.colBpoamount.Caption = "BPOAmount"
        Me.colBpoamount.DisplayFormat.FormatString = "c2"
        Me.colBpoamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBpoamount.FieldName = "Bpoamount"
        Me.colBpoamount.GroupFormat.FormatString = "c2"
        Me.colBpoamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBpoamount.Name = "colBpoamount"
        Me.colBpoamount.Visible = True
        Me.colBpoamount.VisibleIndex = 16
        Me.colBpoamount.Width = 144
        '
        'colAuctionamount
        '
        Me.colAuctionamount.Caption = "Auction Amount"
        Me.colAuctionamount.DisplayFormat.FormatString = "c2"
        Me.colAuctionamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAuctionamount.FieldName = "Auctionamount"
        Me.colAuctionamount.GroupFormat.FormatString = "c2"
        Me.colAuctionamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAuctionamount.Name = "colAuctionamount"
        Me.colAuctionamount.Visible = True
        Me.colAuctionamount.VisibleIndex = 17
        Me.colAuctionamount.Width = 159
        '
        'colAuctiondate
        '
        Me.colAuctiondate.Caption = "Auction Date"
        Me.colAuctiondate.DisplayFormat.FormatString = "d"
        Me.colAuctiondate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAuctiondate.FieldName = "Auctiondate"
        Me.colAuctiondate.GroupFormat.FormatString = "d"
        Me.colAuctiondate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAuctiondate.Name = "colAuctiondate"
        Me.colAuctiondate.Visible = True
        Me.colAuctiondate.VisibleIndex = 18
        Me.colAuctiondate.Width = 157
        '
        'colAuctionwinnername
        '
        Me.colAuctionwinnername.Caption = "Auction Winner"
        Me.colAuctionwinnername.FieldName = "Auctionwinnername"
        Me.colAuctionwinnername.Name = "colAuctionwinnername"
        Me.colAuctionwinnername.Visible = True
        Me.colAuctionwinnername.VisibleIndex = 19
        Me.colAuctionwinnername.Width = 142
        '
        'colAuctionwinningamount
        '
        Me.colAuctionwinningamount.Caption = "Auction Winning Amount"
        Me.colAuctionwinningamount.DisplayFormat.FormatString = "c2"
        Me.colAuctionwinningamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAuctionwinningamount.FieldName = "Auctionwinningamount"
        Me.colAuctionwinningamount.GroupFormat.FormatString = "c2"
        Me.colAuctionwinningamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAuctionwinningamount.Name = "colAuctionwinningamount"
        Me.colAuctionwinningamount.Visible = True
        Me.colAuctionwinningamount.VisibleIndex = 20
        Me.colAuctionwinningamount.Width = 153
        '
        'colBookliber
        '
        Me.colBookliber.Caption = "Book/Liber"
        Me.colBookliber.FieldName = "Bookliber"
        Me.colBookliber.Name = "colBookliber"
        Me.colBookliber.Visible = True
        Me.colBookliber.VisibleIndex = 21
        Me.colBookliber.Width = 112
        '
        'colBookpage
        '
        Me.colBookpage.Caption = "Book/Page"
        Me.colBookpage.FieldName = "Bookpage"
        Me.colBookpage.Name = "colBookpage"
        Me.colBookpage.Visible = True
        Me.colBookpage.VisibleIndex = 22
        Me.colBookpage.Width = 126
        '
        'colRedemptiondate
        '
        Me.colRedemptiondate.Caption = "Redemption Date"
        Me.colRedemptiondate.DisplayFormat.FormatString = "d"
        Me.colRedemptiondate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colRedemptiondate.FieldName = "Redemptiondate"
        Me.colRedemptiondate.GroupFormat.FormatString = "d"
        Me.colRedemptiondate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colRedemptiondate.Name = "colRedemptiondate"
        Me.colRedemptiondate.Visible = True
        Me.colRedemptiondate.VisibleIndex = 23
        Me.colRedemptiondate.Width = 123
        '
        'colLoannumber
        '
        Me.colLoannumber.Caption = "Loan Number"
        Me.colLoannumber.FieldName = "Loannumber"
        Me.colLoannumber.Name = "colLoannumber"
        Me.colLoannumber.Visible = True
        Me.colLoannumber.VisibleIndex = 24
        Me.colLoannumber.Width = 137
        '
        'colNod
        '
        Me.colNod.Caption = "NOD"
        Me.colNod.FieldName = "Nod"
        Me.colNod.Name = "colNod"
        Me.colNod.Visible = True
        Me.colNod.VisibleIndex = 25
        Me.colNod.Width = 150
        '
        'colArrearsamount
        '
        Me.colArrearsamount.Caption = "Arrears Amount"
        Me.colArrearsamount.DisplayFormat.FormatString = "c2"
        Me.colArrearsamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colArrearsamount.FieldName = "Arrearsamount"
        Me.colArrearsamount.GroupFormat.FormatString = "c2"
        Me.colArrearsamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colArrearsamount.Name = "colArrearsamount"
        Me.colArrearsamount.SummaryItem.DisplayFormat = "{0:c2}"
        Me.colArrearsamount.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colArrearsamount.Visible = True
        Me.colArrearsamount.VisibleIndex = 26
        Me.colArrearsamount.Width = 141
        '
        'uiLienList
        '
        Me.Name = "uiLienList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colLender As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStartdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLienposition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLienamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLoancost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrepaypenalty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentschedule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymenttype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInterestrate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBalloonamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBalloondate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRecordingdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLoantype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLoanterm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBpocontact As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBpoamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuctionamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuctiondate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuctionwinnername As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuctionwinningamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBookliber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBookpage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRedemptiondate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLoannumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArrearsamount As DevExpress.XtraGrid.Columns.GridColumn

End Class
