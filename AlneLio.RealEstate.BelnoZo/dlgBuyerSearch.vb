''' <summary>
''' Collects a buyer's search criteria and exposes each one as a typed property that reads from or
''' writes to an editor control, so the controls are the only state the dialog keeps. A caller sets
''' the properties to prefill the form, shows it modally, and reads the same properties back once it
''' returns OK. Most criteria come in From/To pairs for square feet, price, monthly payment and down
''' payment. OK sets DialogResult to end the modal loop, while Cancel closes the form.
''' </summary>
Public Class dlgBuyerSearch

    Public Property PropertyType() As String
        Get
            Return Me.UiPropertyTypeTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            Me.UiPropertyTypeTextButton1.SelectedText = value
        End Set
    End Property

    Public Property PropertyStyle() As String
        Get
            Return Me.UiPropertyStyleTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            Me.UiPropertyStyleTextButton1.SelectedText = value
        End Set
    End Property

    Public Property FromSquareFeet() As Integer
        Get
            ' CInt turns a Nothing EditValue into 0 and rounds a fractional one to the nearest
            ' even integer, so 1500.5 reads as 1500 and 1501.5 as 1502.
            Return CInt(Me.txtFromSqFeet.EditValue)
        End Get
        Set(ByVal value As Integer)
            Me.txtFromSqFeet.EditValue = value
        End Set
    End Property

    Public Property ToSquareFeet() As Integer
        Get
            Return CInt(Me.txtToSqFeet.EditValue)
        End Get
        Set(ByVal value As Integer)
            Me.txtToSqFeet.EditValue = value
        End Set
    End Property

    Public Property ToMonthlyPayment() As Decimal
        Get
            ' CDec keeps the full decimal value with no rounding, and a Nothing EditValue reads as
            ' 0.
            Return CDec(Me.txtToMonthlyPayment.EditValue)
        End Get
        Set(ByVal value As Decimal)
            Me.txtToMonthlyPayment.EditValue = value
        End Set
    End Property

    Public Property FromMonthlyPayment() As Decimal
        Get
            Return CDec(Me.txtFromMonthlyPayment.EditValue)
        End Get
        Set(ByVal value As Decimal)
            Me.txtFromMonthlyPayment.EditValue = value
        End Set
    End Property


    Public Property FromPriceRange() As Decimal
        Get
            Return CDec(Me.txtFromPriceRange.EditValue)
        End Get
        Set(ByVal value As Decimal)
            Me.txtFromPriceRange.EditValue = value
        End Set
    End Property


    Public Property ToPriceRange() As Decimal
        Get
            Return CDec(Me.txtToPriceRange.EditValue)
        End Get
        Set(ByVal value As Decimal)
            Me.txtToPriceRange.EditValue = value
        End Set
    End Property

    Public Property Area() As String
        Get
            ' Area is read through the control's own Area property rather than SelectedText,
            ' unlike the type and style pickers.
            Return Me.UiAreaTextButton1.Area
        End Get
        Set(ByVal value As String)
            Me.UiAreaTextButton1.Area = value
        End Set
    End Property

    Public Property MonthlyIncome() As Decimal
        Get
            ' EditValue is read instead of Text because the "c2" mask shows a formatted currency
            ' string such as "$1,250.00". The designer starts this editor at an empty string,
            ' which is read as 0 like Nothing.
            If "" & Me.txtMonthlyIncome.EditValue = "" Then Return 0
            Return CDec(Me.txtMonthlyIncome.EditValue)
        End Get
        Set(ByVal value As Decimal)
            Me.txtMonthlyIncome.EditValue = value
        End Set
    End Property

    Public Property FromDownPayment() As Decimal
        Get
            Return CDec(Me.txtFromDownPymt.EditValue)
        End Get
        Set(ByVal value As Decimal)
            Me.txtFromDownPymt.EditValue = value
        End Set
    End Property

    Public Property ToDownPayment() As Decimal
        Get
            Return CDec(Me.txtToDownPaymt.EditValue)
        End Get
        Set(ByVal value As Decimal)
            Me.txtToDownPaymt.EditValue = value
        End Set
    End Property

    Public Property FundingType() As String
        Get
            ' Unlike the other criteria this one uses Text, so the typed string comes back as it
            ' is, with no conversion.
            Return Me.txtFundingType.Text
        End Get
        Set(ByVal value As String)
            Me.txtFundingType.Text = value
        End Set
    End Property

    Public Property FICO() As Integer
        Get
            ' Uses the same CInt conversion as the square-feet fields, so an editor value of 719.5
            ' reads as 720.
            Return CInt(Me.txtFICO.EditValue)
        End Get
        Set(ByVal value As Integer)
            Me.txtFICO.EditValue = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult on a modally shown form hides it and makes ShowDialog return OK, so
        ' the properties can still be read afterwards.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a modally shown form makes ShowDialog return Cancel, so a caller that reads
        ' results only on OK takes none from this path.
        Me.Close()
    End Sub
End Class
