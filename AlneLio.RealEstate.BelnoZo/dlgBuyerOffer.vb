' A dialog that shows a buyer offer entity in editor controls and writes the edits back into that
' same entity. The constructor that takes an entity fills the controls through SetFields. The OK
' handler copies the control values back and returns OK. Because the entity is held by reference,
' the caller sees the changes through the object it passed in. Cancel leaves the entity untouched.
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses


Public Class dlgBuyerOffer

    ''' <summary>
    ''' The entity shared by SetFields and btnOK_Click.
    ''' </summary>
    Dim Offer As BuyerofferEntity

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' No SetFields call here, so the controls keep their designer defaults.
        Offer = New BuyerofferEntity

    End Sub

    Public Sub New(ByVal value As BuyerofferEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Offer = value

        ' This has to follow InitializeComponent, because it writes into controls that call
        ' creates.
        SetFields()


    End Sub

    Protected Sub SetFields()

        ' A Date that is Nothing equals Date.MinValue in VB, so an unset date leaves the control
        ' at its default.
        If Offer.Submissiondate <> Nothing Then

            Me.txtSubmitDate.EditValue = Offer.Submissiondate

        End If

        If Offer.Counterofferdate <> Nothing Then

            Me.txtCounterDate.EditValue = Offer.Counterofferdate

        End If

        Me.txtOfferAmnt.EditValue = Offer.Offeramount

        Me.txtDownPayment.EditValue = Offer.Downpayment
        Me.txtFMV.EditValue = Offer.Propertyvalue
        Me.txtCash.EditValue = Offer.Cashamount
        Me.txtMonthlyPayment.EditValue = Offer.Monthlypayment
        Me.txtInterestRate.EditValue = Offer.Interestrate
        ' The schedule controls exchange their value through PaymentType rather than EditValue.
        Me.txtPaymentSchedule.PaymentType = Offer.Paymentschedule
        Me.txtCounterAmt.EditValue = Offer.Counterofferamount
        Me.txtCounterCash.EditValue = Offer.Countercashamount
        Me.txtCounterInterest.EditValue = Offer.Counterinterestrate
        Me.txtCounterPayment.Text = Offer.Countermonthlypayment
        Me.txtCounterSchedule.PaymentType = Offer.Counterpaymentschedule
        Me.txtOfferType.Text = Offer.Offertype
        Me.txtNotes.Text = Offer.Description
        Me.txtName.Text = Offer.Name

    End Sub

    ''' <summary>
    ''' Setting DialogResult on a modally shown form closes it, so ShowDialog returns OK with the
    ''' entity already updated.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Set the control values onto the offer object
        If Not Me.txtSubmitDate.EditValue = Date.MinValue Then

            ' This mirrors the check in SetFields, so a date the control holds at Date.MinValue
            ' does not overwrite the stored date.
            Offer.Submissiondate = Me.txtSubmitDate.EditValue

        End If

        If Not Me.txtCounterDate.EditValue = Date.MinValue Then

            Offer.Counterofferdate = Me.txtCounterDate.EditValue

        End If

        Offer.Offeramount = Me.txtOfferAmnt.EditValue

        Offer.Downpayment = Me.txtDownPayment.EditValue
        Offer.Propertyvalue = Me.txtFMV.EditValue
        Offer.Cashamount = Me.txtCash.EditValue
        Offer.Monthlypayment = Me.txtMonthlyPayment.EditValue
        Offer.Interestrate = Me.txtInterestRate.EditValue
        Offer.Paymentschedule = Me.txtPaymentSchedule.PaymentType
        Offer.Counterofferamount = Me.txtCounterAmt.EditValue
        Offer.Countercashamount = Me.txtCounterCash.EditValue
        Offer.Counterinterestrate = Me.txtCounterInterest.EditValue
        Offer.Countermonthlypayment = Me.txtCounterPayment.Text
        Offer.Counterpaymentschedule = Me.txtCounterSchedule.PaymentType
        Offer.Offertype = Me.txtOfferType.Text
        Offer.Description = Me.txtNotes.Text

        ' Notify the parent form of success
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' When a modal dialog is closed this way, ShowDialog returns Cancel, and the entity keeps its
    ''' earlier values.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Notify the parent form of failure
        Me.Close()
    End Sub

End Class
