<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiAuctionDetail
    Inherits uiDetailBase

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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.txtZip = New DevExpress.XtraEditors.TextEdit
        Me.txtAttorneyEmail = New DevExpress.XtraEditors.TextEdit
        Me.txtState = New DevExpress.XtraEditors.TextEdit
        Me.txtAttorneyFax = New DevExpress.XtraEditors.TextEdit
        Me.txtCity = New AlneLio.RealEstate.BelnoZo.uiCityTextButton
        Me.txtAttorneyPhone = New DevExpress.XtraEditors.TextEdit
        Me.txtAddress = New DevExpress.XtraEditors.TextEdit
        Me.txtCaseNumber = New DevExpress.XtraEditors.TextEdit
        Me.txtAttorneyDivision = New DevExpress.XtraEditors.TextEdit
        Me.txtAttorneyContact = New DevExpress.XtraEditors.TextEdit
        Me.txtAttorneyFirm = New DevExpress.XtraEditors.TextEdit
        Me.txtBPOPhone = New DevExpress.XtraEditors.TextEdit
        Me.txtBPOAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtBPOContact = New DevExpress.XtraEditors.TextEdit
        Me.txtRedemptionDate = New DevExpress.XtraEditors.DateEdit
        Me.txtWinningBidder = New DevExpress.XtraEditors.TextEdit
        Me.txtWinningBidAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtLiberPage = New DevExpress.XtraEditors.TextEdit
        Me.txtBook = New DevExpress.XtraEditors.TextEdit
        Me.txtNOD = New DevExpress.XtraEditors.TextEdit
        Me.txtAuctionDate = New DevExpress.XtraEditors.DateEdit
        Me.txtAuctionAmount = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttorneyEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttorneyFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttorneyPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttorneyDivision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttorneyContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttorneyFirm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBPOPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBPOAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBPOContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRedemptionDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWinningBidder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWinningBidAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLiberPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBook.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAuctionDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAuctionAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.txtZip)
        Me.LayoutControl1.Controls.Add(Me.txtAttorneyEmail)
        Me.LayoutControl1.Controls.Add(Me.txtState)
        Me.LayoutControl1.Controls.Add(Me.txtAttorneyFax)
        Me.LayoutControl1.Controls.Add(Me.txtCity)
        Me.LayoutControl1.Controls.Add(Me.txtAttorneyPhone)
        Me.LayoutControl1.Controls.Add(Me.txtAddress)
        Me.LayoutControl1.Controls.Add(Me.txtCaseNumber)
        Me.LayoutControl1.Controls.Add(Me.txtAttorneyDivision)
        Me.LayoutControl1.Controls.Add(Me.txtAttorneyContact)
        Me.LayoutControl1.Controls.Add(Me.txtAttorneyFirm)
        Me.LayoutControl1.Controls.Add(Me.txtBPOPhone)
        Me.LayoutControl1.Controls.Add(Me.txtBPOAmount)
        Me.LayoutControl1.Controls.Add(Me.txtBPOContact)
        Me.LayoutControl1.Controls.Add(Me.txtRedemptionDate)
        Me.LayoutControl1.Controls.Add(Me.txtWinningBidder)
        Me.LayoutControl1.Controls.Add(Me.txtWinningBidAmount)
        Me.LayoutControl1.Controls.Add(Me.txtLiberPage)
        Me.LayoutControl1.Controls.Add(Me.txtBook)
        Me.LayoutControl1.Controls.Add(Me.txtNOD)
        Me.LayoutControl1.Controls.Add(Me.txtAuctionDate)
        Me.LayoutControl1.Controls.Add(Me.txtAuctionAmount)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(994, 632)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(808, 427)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(54, 20)
        Me.txtZip.StyleController = Me.LayoutControl1
        Me.txtZip.TabIndex = 15
        '
        'txtAttorneyEmail
        '
        Me.txtAttorneyEmail.Location = New System.Drawing.Point(643, 286)
        Me.txtAttorneyEmail.Name = "txtAttorneyEmail"
        Me.txtAttorneyEmail.Size = New System.Drawing.Size(219, 20)
        Me.txtAttorneyEmail.StyleController = Me.LayoutControl1
        Me.txtAttorneyEmail.TabIndex = 18
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(643, 427)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(54, 20)
        Me.txtState.StyleController = Me.LayoutControl1
        Me.txtState.TabIndex = 14
        '
        'txtAttorneyFax
        '
        Me.txtAttorneyFax.Location = New System.Drawing.Point(643, 255)
        Me.txtAttorneyFax.Name = "txtAttorneyFax"
        Me.txtAttorneyFax.Size = New System.Drawing.Size(131, 20)
        Me.txtAttorneyFax.StyleController = Me.LayoutControl1
        Me.txtAttorneyFax.TabIndex = 17
        '
        'txtCity
        '
        Me.txtCity.SelectedText = ""
        Me.txtCity.Location = New System.Drawing.Point(643, 396)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(219, 20)
        Me.txtCity.TabIndex = 13
        '
        'txtAttorneyPhone
        '
        Me.txtAttorneyPhone.Location = New System.Drawing.Point(643, 224)
        Me.txtAttorneyPhone.Name = "txtAttorneyPhone"
        Me.txtAttorneyPhone.Size = New System.Drawing.Size(131, 20)
        Me.txtAttorneyPhone.StyleController = Me.LayoutControl1
        Me.txtAttorneyPhone.TabIndex = 16
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(643, 365)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(219, 20)
        Me.txtAddress.StyleController = Me.LayoutControl1
        Me.txtAddress.TabIndex = 12
        '
        'txtCaseNumber
        '
        Me.txtCaseNumber.Location = New System.Drawing.Point(643, 193)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Size = New System.Drawing.Size(219, 20)
        Me.txtCaseNumber.StyleController = Me.LayoutControl1
        Me.txtCaseNumber.TabIndex = 15
        '
        'txtAttorneyDivision
        '
        Me.txtAttorneyDivision.Location = New System.Drawing.Point(643, 162)
        Me.txtAttorneyDivision.Name = "txtAttorneyDivision"
        Me.txtAttorneyDivision.Size = New System.Drawing.Size(219, 20)
        Me.txtAttorneyDivision.StyleController = Me.LayoutControl1
        Me.txtAttorneyDivision.TabIndex = 14
        '
        'txtAttorneyContact
        '
        Me.txtAttorneyContact.Location = New System.Drawing.Point(643, 131)
        Me.txtAttorneyContact.Name = "txtAttorneyContact"
        Me.txtAttorneyContact.Size = New System.Drawing.Size(219, 20)
        Me.txtAttorneyContact.StyleController = Me.LayoutControl1
        Me.txtAttorneyContact.TabIndex = 13
        '
        'txtAttorneyFirm
        '
        Me.txtAttorneyFirm.Location = New System.Drawing.Point(643, 100)
        Me.txtAttorneyFirm.Name = "txtAttorneyFirm"
        Me.txtAttorneyFirm.Size = New System.Drawing.Size(219, 20)
        Me.txtAttorneyFirm.StyleController = Me.LayoutControl1
        Me.txtAttorneyFirm.TabIndex = 12
        '
        'txtBPOPhone
        '
        Me.txtBPOPhone.Location = New System.Drawing.Point(258, 438)
        Me.txtBPOPhone.Name = "txtBPOPhone"
        Me.txtBPOPhone.Size = New System.Drawing.Size(206, 20)
        Me.txtBPOPhone.StyleController = Me.LayoutControl1
        Me.txtBPOPhone.TabIndex = 11
        '
        'txtBPOAmount
        '
        Me.txtBPOAmount.Location = New System.Drawing.Point(258, 376)
        Me.txtBPOAmount.Name = "txtBPOAmount"
        Me.txtBPOAmount.Properties.Mask.EditMask = "c2"
        Me.txtBPOAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBPOAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBPOAmount.Properties.NullText = "0"
        Me.txtBPOAmount.Size = New System.Drawing.Size(206, 20)
        Me.txtBPOAmount.StyleController = Me.LayoutControl1
        Me.txtBPOAmount.TabIndex = 9
        '
        'txtBPOContact
        '
        Me.txtBPOContact.Location = New System.Drawing.Point(258, 407)
        Me.txtBPOContact.Name = "txtBPOContact"
        Me.txtBPOContact.Size = New System.Drawing.Size(206, 20)
        Me.txtBPOContact.StyleController = Me.LayoutControl1
        Me.txtBPOContact.TabIndex = 10
        '
        'txtRedemptionDate
        '
        Me.txtRedemptionDate.EditValue = Nothing
        Me.txtRedemptionDate.Location = New System.Drawing.Point(255, 296)
        Me.txtRedemptionDate.Name = "txtRedemptionDate"
        Me.txtRedemptionDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRedemptionDate.Size = New System.Drawing.Size(131, 20)
        Me.txtRedemptionDate.StyleController = Me.LayoutControl1
        Me.txtRedemptionDate.TabIndex = 8
        '
        'txtWinningBidder
        '
        Me.txtWinningBidder.Location = New System.Drawing.Point(255, 265)
        Me.txtWinningBidder.Name = "txtWinningBidder"
        Me.txtWinningBidder.Size = New System.Drawing.Size(212, 20)
        Me.txtWinningBidder.StyleController = Me.LayoutControl1
        Me.txtWinningBidder.TabIndex = 7
        '
        'txtWinningBidAmount
        '
        Me.txtWinningBidAmount.Location = New System.Drawing.Point(255, 234)
        Me.txtWinningBidAmount.Name = "txtWinningBidAmount"
        Me.txtWinningBidAmount.Properties.Mask.EditMask = "c2"
        Me.txtWinningBidAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtWinningBidAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtWinningBidAmount.Properties.NullText = "0"
        Me.txtWinningBidAmount.Size = New System.Drawing.Size(212, 20)
        Me.txtWinningBidAmount.StyleController = Me.LayoutControl1
        Me.txtWinningBidAmount.TabIndex = 6
        '
        'txtLiberPage
        '
        Me.txtLiberPage.Location = New System.Drawing.Point(255, 203)
        Me.txtLiberPage.Name = "txtLiberPage"
        Me.txtLiberPage.Size = New System.Drawing.Size(212, 20)
        Me.txtLiberPage.StyleController = Me.LayoutControl1
        Me.txtLiberPage.TabIndex = 4
        '
        'txtBook
        '
        Me.txtBook.Location = New System.Drawing.Point(255, 172)
        Me.txtBook.Name = "txtBook"
        Me.txtBook.Size = New System.Drawing.Size(212, 20)
        Me.txtBook.StyleController = Me.LayoutControl1
        Me.txtBook.TabIndex = 3
        '
        'txtNOD
        '
        Me.txtNOD.Location = New System.Drawing.Point(255, 141)
        Me.txtNOD.Name = "txtNOD"
        Me.txtNOD.Size = New System.Drawing.Size(212, 20)
        Me.txtNOD.StyleController = Me.LayoutControl1
        Me.txtNOD.TabIndex = 2
        '
        'txtAuctionDate
        '
        Me.txtAuctionDate.EditValue = Nothing
        Me.txtAuctionDate.Location = New System.Drawing.Point(255, 110)
        Me.txtAuctionDate.Name = "txtAuctionDate"
        Me.txtAuctionDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAuctionDate.Size = New System.Drawing.Size(130, 20)
        Me.txtAuctionDate.StyleController = Me.LayoutControl1
        Me.txtAuctionDate.TabIndex = 1
        '
        'txtAuctionAmount
        '
        Me.txtAuctionAmount.Location = New System.Drawing.Point(255, 79)
        Me.txtAuctionAmount.Name = "txtAuctionAmount"
        Me.txtAuctionAmount.Properties.Mask.EditMask = "c2"
        Me.txtAuctionAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAuctionAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAuctionAmount.Properties.NullText = "0"
        Me.txtAuctionAmount.Size = New System.Drawing.Size(212, 20)
        Me.txtAuctionAmount.StyleController = Me.LayoutControl1
        Me.txtAuctionAmount.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem8, Me.LayoutControlGroup2, Me.LayoutControlItem6, Me.LayoutControlGroup3, Me.EmptySpaceItem7, Me.EmptySpaceItem9, Me.EmptySpaceItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.ShowInCustomizationForm = False
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(994, 632)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(869, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(123, 515)
        Me.EmptySpaceItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(148, 515)
        Me.EmptySpaceItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(148, 465)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(323, 122)
        Me.EmptySpaceItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(471, 72)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(62, 515)
        Me.EmptySpaceItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 587)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(992, 43)
        Me.EmptySpaceItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(992, 72)
        Me.EmptySpaceItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtAuctionAmount
        Me.LayoutControlItem1.Location = New System.Drawing.Point(148, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(323, 31)
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Text = "Auction Amount"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem1.TextVisible = True
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtAuctionDate
        Me.LayoutControlItem2.Location = New System.Drawing.Point(148, 103)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(241, 31)
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Text = "Auction Date"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem2.TextVisible = True
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtNOD
        Me.LayoutControlItem3.Location = New System.Drawing.Point(148, 134)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(323, 31)
        Me.LayoutControlItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Text = "NOD"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem3.TextVisible = True
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtBook
        Me.LayoutControlItem4.Location = New System.Drawing.Point(148, 165)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(323, 31)
        Me.LayoutControlItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Text = "Book"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem4.TextVisible = True
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtLiberPage
        Me.LayoutControlItem5.Location = New System.Drawing.Point(148, 196)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(323, 31)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Text = "Liber/Page"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem5.TextVisible = True
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtWinningBidder
        Me.LayoutControlItem7.Location = New System.Drawing.Point(148, 258)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(323, 31)
        Me.LayoutControlItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem7.Text = "Winning Bidder"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem7.TextVisible = True
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtRedemptionDate
        Me.LayoutControlItem8.Location = New System.Drawing.Point(148, 289)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(242, 31)
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem8.Text = "Redemption Date"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem8.TextVisible = True
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(533, 454)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(336, 133)
        Me.EmptySpaceItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem17, Me.LayoutControlItem16, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.EmptySpaceItem11, Me.LayoutControlItem15, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.EmptySpaceItem12})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(533, 72)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(336, 382)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Text = "Attorney"
        Me.LayoutControlGroup2.TextVisible = True
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtAttorneyFirm
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(330, 31)
        Me.LayoutControlItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem12.Text = "Firm Name"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem12.TextVisible = True
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtAttorneyContact
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(330, 31)
        Me.LayoutControlItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem13.Text = "Contact"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem13.TextVisible = True
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtAttorneyDivision
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(330, 31)
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem14.Text = "Division"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem14.TextVisible = True
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtCaseNumber
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(330, 31)
        Me.LayoutControlItem17.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem17.Text = "Case Number"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem17.TextVisible = True
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtAttorneyPhone
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(242, 31)
        Me.LayoutControlItem16.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem16.Text = "Phone"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem16.TextVisible = True
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtAttorneyFax
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(242, 31)
        Me.LayoutControlItem18.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem18.Text = "Fax"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem18.TextVisible = True
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtAttorneyEmail
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(330, 31)
        Me.LayoutControlItem19.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem19.Text = "Email"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem19.TextVisible = True
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(242, 124)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(88, 62)
        Me.EmptySpaceItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtAddress
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 265)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(330, 31)
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem15.Text = "Address"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem15.TextVisible = True
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtCity
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 296)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(330, 31)
        Me.LayoutControlItem20.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem20.Text = "City"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem20.TextVisible = True
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtState
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 327)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(165, 31)
        Me.LayoutControlItem21.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem21.Text = "State"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem21.TextVisible = True
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtZip
        Me.LayoutControlItem22.Location = New System.Drawing.Point(165, 327)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(165, 31)
        Me.LayoutControlItem22.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem22.Text = "Zip"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem22.TextVisible = True
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 217)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(330, 48)
        Me.EmptySpaceItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtWinningBidAmount
        Me.LayoutControlItem6.Location = New System.Drawing.Point(148, 227)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(323, 31)
        Me.LayoutControlItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem6.Text = "Winning Bid Amount"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem6.TextVisible = True
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem9, Me.LayoutControlItem11})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(148, 348)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(323, 117)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup3.Text = "BPO"
        Me.LayoutControlGroup3.TextVisible = True
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtBPOAmount
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(317, 31)
        Me.LayoutControlItem10.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem10.Text = "Amount"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem10.TextVisible = True
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtBPOContact
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(317, 31)
        Me.LayoutControlItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem9.Text = "Contact"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem9.TextVisible = True
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtBPOPhone
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(317, 31)
        Me.LayoutControlItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem11.Text = "Contact Phone"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(95, 20)
        Me.LayoutControlItem11.TextVisible = True
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(148, 320)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(323, 28)
        Me.EmptySpaceItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(389, 103)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(82, 31)
        Me.EmptySpaceItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(390, 289)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(81, 31)
        Me.EmptySpaceItem10.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'uiAuctionDetail
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "uiAuctionDetail"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttorneyEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttorneyFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttorneyPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttorneyDivision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttorneyContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttorneyFirm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBPOPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBPOAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBPOContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRedemptionDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWinningBidder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWinningBidAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLiberPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBook.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAuctionDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAuctionAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
   Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
   Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
   Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents txtBPOPhone As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtBPOAmount As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtBPOContact As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtRedemptionDate As DevExpress.XtraEditors.DateEdit
   Friend WithEvents txtWinningBidder As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtWinningBidAmount As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtLiberPage As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtBook As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtNOD As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtAuctionDate As DevExpress.XtraEditors.DateEdit
   Friend WithEvents txtAuctionAmount As DevExpress.XtraEditors.TextEdit
   Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents txtCaseNumber As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtAttorneyDivision As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtAttorneyContact As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtAttorneyFirm As DevExpress.XtraEditors.TextEdit
   Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
   Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
   Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents txtAttorneyEmail As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtAttorneyFax As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtAttorneyPhone As DevExpress.XtraEditors.TextEdit
   Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
   Friend WithEvents txtZip As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
   Friend WithEvents txtCity As uiCityTextButton
   Friend WithEvents txtAddress As DevExpress.XtraEditors.TextEdit
   Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem

End Class
