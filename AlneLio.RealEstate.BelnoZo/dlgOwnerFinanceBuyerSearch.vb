''' <summary>
''' Dialog that gathers buyer search figures as typed properties, which callers set before showing
''' it and read after it closes. Decimal getters treat a blank editor as zero. OK returns OK to the
''' caller, and Cancel closes without it.
''' </summary>
Public Class dlgOwnerFinanceBuyerSearch

  Public Property MoveInDate() As Date
    Get
      Return CType(txtMoveInDate.EditValue, Date)
    End Get
    Set(ByVal value As Date)
      txtMoveInDate.EditValue = value
    End Set
  End Property

  Public Property MonthlyIncome() As Decimal
    Get
      ' Concatenating with "" turns a Nothing value into an empty string, so a blank editor yields
      ' 0 instead of failing the conversion.
      If "" & txtMonthlyIncome.EditValue = "" Then Return 0
      Return CType(txtMonthlyIncome.EditValue, Decimal)
    End Get
    Set(ByVal value As Decimal)
      txtMonthlyIncome.EditValue = value
    End Set
  End Property

  Public Property MonthlyPayment() As Decimal
    Get
      If "" & txtMonthlyPayment.EditValue = "" Then Return 0
      Return CType(txtMonthlyPayment.EditValue, Decimal)
    End Get
    Set(ByVal value As Decimal)
      txtMonthlyPayment.EditValue = value
    End Set
  End Property

  Public Property SalesPrice() As Decimal
    Get
      If "" & txtSalesPrice.EditValue = "" Then Return 0
      Return CType(txtSalesPrice.EditValue, Decimal)
    End Get
    Set(ByVal value As Decimal)
      txtSalesPrice.EditValue = value
    End Set
  End Property

  Public Property DownPayment() As Decimal
    Get
      If "" & txtDownPayment.EditValue = "" Then Return 0
      Return CType(txtDownPayment.EditValue, Decimal)
    End Get
    Set(ByVal value As Decimal)
      txtDownPayment.EditValue = value
    End Set
  End Property

  Public Property FundingType() As String
    Get
      ' This uses the editor's Text rather than EditValue, so no conversion happens.
      Return txtFundingTime.Text
    End Get
    Set(ByVal value As String)
      txtFundingTime.Text = value
    End Set
  End Property

  Public Property FICO() As Integer
    Get
      ' There is no blank check, so non-numeric text makes CType throw.
      Return CType(txtFICO.EditValue, Integer)
    End Get
    Set(ByVal value As Integer)
      txtFICO.EditValue = value
    End Set
  End Property

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    ' On a modal form, this closes it and makes ShowDialog return OK.
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    ' Closing without a result makes ShowDialog return Cancel.
    Me.Close()
  End Sub

End Class
