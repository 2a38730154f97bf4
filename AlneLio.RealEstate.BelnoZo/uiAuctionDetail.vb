''' <summary>
''' Presents the auction, attorney and BPO fields of a detail control as typed properties, so a
''' caller can load a record into the editors and read it back without touching the editors. Each
''' property reads and writes one editor directly, so the editors hold all state and no call order
''' is needed. Most string properties go through Text, while amounts and dates go through EditValue.
''' </summary>
Public Class uiAuctionDetail

   Public Property AuctionAmount() As Decimal
      Get
         ' EditValue is converted implicitly to Decimal on return, so the read only succeeds while
         ' the editor holds a value that converts to a number.
         Return txtAuctionAmount.EditValue
      End Get
      Set(ByVal value As Decimal)
         txtAuctionAmount.EditValue = value
      End Set
   End Property

   Public Property AuctionDate() As DateTime
      Get
         ' As with the amounts, the editor's value is converted implicitly on return, here to
         ' DateTime.
         Return txtAuctionDate.EditValue
      End Get
      Set(ByVal value As DateTime)
         ' DateTime.MinValue is treated as no date and leaves the editor untouched. For example,
         ' setting a date and then MinValue still reads back that first date rather than MinValue.
         If Not value.Equals(DateTime.MinValue) Then
         txtAuctionDate.EditValue = value
         End If
      End Set
   End Property

   Public Property NOD() As String
      Get
         Return txtNOD.Text
      End Get
      Set(ByVal value As String)
         txtNOD.Text = value
      End Set
   End Property

   Public Property Book() As String
      Get
         Return txtBook.Text
      End Get
      Set(ByVal value As String)
         txtBook.Text = value
      End Set
   End Property

   Public Property LiberPage() As String
      Get
         Return txtLiberPage.Text
      End Get
      Set(ByVal value As String)
         txtLiberPage.Text = value
      End Set
   End Property

   Public Property WinningBidAmount() As Decimal
      Get
         ' The winning bid relies on the same implicit EditValue conversion as AuctionAmount.
         Return txtWinningBidAmount.EditValue
      End Get
      Set(ByVal value As Decimal)
         txtWinningBidAmount.EditValue = value
      End Set
   End Property

   Public Property WinningBidder() As String
      Get
         Return txtWinningBidder.Text
      End Get
      Set(ByVal value As String)
         txtWinningBidder.Text = value
      End Set
   End Property

   Public Property RedemptionDate() As DateTime
      Get
         Return txtRedemptionDate.EditValue
      End Get
      Set(ByVal value As DateTime)
         ' This uses the same MinValue guard as AuctionDate, so an unset redemption date cannot
         ' clear a value already shown.
         If Not value.Equals(DateTime.MinValue) Then
            txtRedemptionDate.EditValue = value
         End If

      End Set
   End Property

   Public Property AttorneyFirmName() As String
      Get
         Return txtAttorneyFirm.Text
      End Get
      Set(ByVal value As String)
         txtAttorneyFirm.Text = value
      End Set
   End Property

   Public Property AttorneyContact() As String
      Get
         Return txtAttorneyContact.Text
      End Get
      Set(ByVal value As String)
         txtAttorneyContact.Text = value
      End Set
   End Property

   Public Property AttorneyDivision() As String
      Get
         Return txtAttorneyDivision.Text
      End Get
      Set(ByVal value As String)
         txtAttorneyDivision.Text = value
      End Set
   End Property

   Public Property AttorneyCaseNumber() As String
      Get
         Return txtCaseNumber.Text
      End Get
      Set(ByVal value As String)
         txtCaseNumber.Text = value
      End Set
   End Property

   Public Property AttorneyAddress() As String
      Get
         Return txtAddress.Text
      End Get
      Set(ByVal value As String)
         txtAddress.Text = value
      End Set
   End Property

   Public Property AttorneyCity() As String
      Get
         ' Unlike the other string properties, this uses SelectedText instead of Text, so the
         ' value read or written follows the control's current selection rather than its full
         ' contents.
         Return txtCity.SelectedText
      End Get
      Set(ByVal value As String)
         txtCity.SelectedText = value
      End Set
   End Property

   Public Property AttorneyState() As String
      Get
         Return txtState.Text
      End Get
      Set(ByVal value As String)
         txtState.Text = value
      End Set
   End Property

   Public Property AttorneyZip() As String
      Get
         Return txtZip.Text
      End Get
      Set(ByVal value As String)
         txtZip.Text = value
      End Set
   End Property

   Public Property AttorneyPhone() As String
      Get
         Return txtAttorneyPhone.Text
      End Get
      Set(ByVal value As String)
         txtAttorneyPhone.Text = value
      End Set
   End Property

   Public Property AttorneyFax() As String
      Get
         Return txtAttorneyFax.Text
      End Get
      Set(ByVal value As String)
         txtAttorneyFax.Text = value
      End Set
   End Property

   Public Property AttorneyEmail() As String
      Get
         Return txtAttorneyEmail.Text
      End Get
      Set(ByVal value As String)
         txtAttorneyEmail.Text = value
      End Set
   End Property

   Public Property BPOAmount() As Decimal
      Get
         ' As with the other amounts, a failed conversion of EditValue shows up when this getter
         ' runs, not when the value is set.
         Return txtBPOAmount.EditValue
      End Get
      Set(ByVal value As Decimal)
         txtBPOAmount.EditValue = value
      End Set
   End Property

   Public Property BPOContact() As String
      Get
         Return txtBPOContact.Text
      End Get
      Set(ByVal value As String)
         txtBPOContact.Text = value
      End Set
   End Property

   Public Property BPOPhone() As String
      Get
         Return txtBPOPhone.Text
      End Get
      Set(ByVal value As String)
         txtBPOPhone.Text = value
      End Set
   End Property

End Class
