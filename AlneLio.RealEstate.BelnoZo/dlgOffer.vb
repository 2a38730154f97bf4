' Edits an offer entity in a dialog: the constructor that takes an existing offer copies its
' values into the editors through SetFields, while the parameterless one starts from a new empty
' entity. OK writes each editor value back onto the held entity and reports OK; Cancel closes
' without copying anything back.
Imports System.Windows.Forms
Imports AlneLio.RealEstate.Data

Public Class dlgOffer
    ''' <summary>
    ''' Entity the editors load from and save into, assigned once by whichever constructor runs.
    ''' </summary>
    Private Offer As EntityClasses.OfferEntity

    Public Sub New()
        InitializeComponent()
        Offer = New EntityClasses.OfferEntity

    End Sub

    Public Sub New(ByVal value As EntityClasses.OfferEntity)
        InitializeComponent()
        Offer = value
        SetFields()
    End Sub

    Protected Sub SetFields()
        ' Dates are copied only when set, so an unset date leaves its editor at the editor's own
        ' default.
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
        Me.txtPaymentSchedule.PaymentType = Offer.Paymentschedule
        Me.txtCounterAmt.EditValue = Offer.Counterofferamount
        Me.txtCounterCash.EditValue = Offer.Countercashamount
        Me.txtCounterInterest.EditValue = Offer.Counterinterestrate
        Me.txtCounterPayment.Text = Offer.Countermonthlypayment
        Me.txtCounterSchedule.PaymentType = Offer.Counterpaymentschedule
        Me.txtOfferType.Text = Offer.Offertype
        Me.txtNotes.Text = Offer.Description

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A date editor holding Date.MinValue counts as empty, so the entity keeps whatever date
        ' it already had instead of being overwritten.
        If Not Me.txtSubmitDate.EditValue = Date.MinValue Then
            Offer.Submissiondate = CDate(Me.txtSubmitDate.EditValue)
        End If
        If Not Me.txtCounterDate.EditValue = Date.MinValue Then
            Offer.Counterofferdate = CDate(Me.txtCounterDate.EditValue)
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
        ' The counter monthly payment travels through Text rather than EditValue, matching how
        ' SetFields loads it.
        Offer.Countermonthlypayment = Me.txtCounterPayment.Text
        Offer.Counterpaymentschedule = Me.txtCounterSchedule.PaymentType
        Offer.Offertype = Me.txtOfferType.Text
        Offer.Description = Me.txtNotes.Text

        ' Setting DialogResult on a modal dialog closes it and returns OK from ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a modal form without setting DialogResult yields Cancel, and the entity stays
        ' untouched.
        Me.Close()
    End Sub
End Class
