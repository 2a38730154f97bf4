''' <summary>
''' Holds the inputs for a property analysis as a form whose Double properties read and write editor
''' controls directly, with no separate stored state. A caller sets the properties before showing
''' the dialog and reads them back after it closes, so each value is whatever the user left in the
''' matching control. The three loan, interest and years properties form three parallel slots. Both
''' button handlers only close the form and leave the values as entered.
''' </summary>
Public Class dlgAnalyzer

    Public Property FMV() As Double
        Get
            ' The control's EditValue is an Object, so it is converted to Double implicitly each
            ' time it is read. Contents that cannot convert to a number raise an exception in the
            ' caller, not when the user types them.
            Return txtFMV.EditValue
        End Get
        Set(ByVal Value As Double)
            ' The Double is stored as the control's value, so reading the property back returns
            ' the same number until the user edits it.
            txtFMV.EditValue = value
        End Set
    End Property

    Public Property PurchasePrice() As Double
        Get
            Return txtPurchasePrice.EditValue
        End Get
        Set(ByVal Value As Double)
            txtPurchasePrice.EditValue = value
        End Set
    End Property

    Public Property InitialInvestment() As Double
        Get
            Return txtInitialInvestment.EditValue
        End Get
        Set(ByVal Value As Double)
            txtInitialInvestment.EditValue = value
        End Set
    End Property

    Public Property Repairs() As Double
        Get
            Return txtRepairs.EditValue
        End Get
        Set(ByVal Value As Double)
            txtRepairs.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' This property is backed by txtAcquisitionExpense, so a caller using AcquisitionCosts reads
    ''' and writes that control.
    ''' </summary>
    Public Property AcquisitionCosts() As Double
        Get
            Return txtAcquisitionExpense.EditValue
        End Get
        Set(ByVal Value As Double)
            txtAcquisitionExpense.EditValue = value
        End Set
    End Property

    Public Property YearlyRecurringExpenses() As Double
        Get
            Return txtYearlyRecur.EditValue
        End Get
        Set(ByVal Value As Double)
            txtYearlyRecur.EditValue = value
        End Set
    End Property

    Public Property YearlyAppreciation() As Double
        Get
            Return txtYearlyAppreciation.EditValue
        End Get
        Set(ByVal Value As Double)
            txtYearlyAppreciation.EditValue = value
        End Set
    End Property

    Public Property MonthlyRent() As Double
        Get
            Return txtMonthlyRent.EditValue
        End Get
        Set(ByVal Value As Double)
            txtMonthlyRent.EditValue = value
        End Set
    End Property

    Public Property LoanOne() As Double
        Get
            Return txtLoanOne.EditValue
        End Get
        Set(ByVal Value As Double)
            txtLoanOne.EditValue = value
        End Set
    End Property

    Public Property LoanTwo() As Double
        Get
            Return txtLoanTwo.EditValue
        End Get
        Set(ByVal Value As Double)
            txtLoanTwo.EditValue = value
        End Set
    End Property

    Public Property LoanThree() As Double
        Get
            Return txtLoanThree.EditValue
        End Get
        Set(ByVal Value As Double)
            txtLoanThree.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' The rate is passed through exactly as entered, with no scaling. A caller must use the same
    ''' convention, either percent or fraction, for both setting and reading it.
    ''' </summary>
    Public Property InterestOne() As Double
        Get
            Return txtInterestOne.EditValue
        End Get
        Set(ByVal Value As Double)
            txtInterestOne.EditValue = value
        End Set
    End Property

    Public Property InterestTwo() As Double
        Get
            Return txtInterestTwo.EditValue
        End Get
        Set(ByVal Value As Double)
            txtInterestTwo.EditValue = value
        End Set
    End Property

    Public Property InterestThree() As Double
        Get
            Return txtInterestThree.EditValue
        End Get
        Set(ByVal Value As Double)
            txtInterestThree.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' YearsOne is backed by txtYearOne and is typed Double, so fractional terms pass through
    ''' unchanged.
    ''' </summary>
    Public Property YearsOne() As Double
        Get
            Return txtYearOne.EditValue
        End Get
        Set(ByVal Value As Double)
            txtYearOne.EditValue = value
        End Set
    End Property

    Public Property YearsTwo() As Double
        Get
            Return txtYearTwo.EditValue
        End Get
        Set(ByVal Value As Double)
            txtYearTwo.EditValue = value
        End Set
    End Property

    Public Property YearsThree() As Double
        Get
            Return txtYearThree.EditValue
        End Get
        Set(ByVal Value As Double)
            txtYearThree.EditValue = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The form closes without checking or converting any input, so invalid entries surface
        ' only when a property is read afterward.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel also only closes, and it does not restore earlier values. Reading the properties
        ' afterward still returns the edited contents.
        Me.Close()
    End Sub
End Class
