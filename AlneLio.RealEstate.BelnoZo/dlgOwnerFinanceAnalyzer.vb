''' <summary>
''' Holds the inputs of an owner-finance analysis as Double properties that keep no state of their
''' own: each getter reads, and each setter writes, the EditValue of one editor on the form, so the
''' controls hold all the values. A caller can set the properties before showing the dialog and read
''' them back after it closes. Whatever the user typed in between is what the caller gets. Both
''' buttons run the same Close call, and nothing here calculates from or checks the values.
''' </summary>
Public Class dlgOwnerFinanceAnalyzer

    ''' <summary>
    ''' The value is read live from the editor on every get, so a value set here and then edited on
    ''' the form comes back as the edit, not as what was set.
    ''' </summary>
    Public Property FMV() As Double
        Get
            Return Me.txtFMV.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtFMV.EditValue = value
        End Set
    End Property

    Public Property PurchasePrice() As Double
        Get
            Return Me.txtPurchasePrice.EditValue
        End Get

        Set(ByVal value As Double)
            Me.txtPurchasePrice.EditValue = value
        End Set
    End Property

    Public Property AcquisitionExpense() As Double
        Get
            Return Me.txtAcquisitionExpense.EditValue
        End Get

        Set(ByVal value As Double)
            Me.txtAcquisitionExpense.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Like every property here it is typed Double, so this code does not limit the term to whole
    ''' numbers.
    ''' </summary>
    Public Property FinancingTerm() As Double
        Get
            Return Me.txtFinancingTerm.EditValue
        End Get

        Set(ByVal value As Double)
            Me.txtFinancingTerm.EditValue = value
        End Set
    End Property

    Public Property InitialInvestment() As Double
        Get
            Return Me.txtInitialInvestment.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtInitialInvestment.EditValue = value
        End Set
    End Property

    Public Property Repairs() As Double
        Get
            Return Me.txtRepairs.EditValue
        End Get

        Set(ByVal value As Double)
            Me.txtRepairs.EditValue = value
        End Set
    End Property
    ''' <summary>
    ''' The backing editor is txtMIRRRate, not a control named after the property, so renaming
    ''' either side must keep this pairing.
    ''' </summary>
    Public Property MIRRReinvest() As Double
        Get
            Return Me.txtMIRRRate.EditValue
        End Get

        Set(ByVal value As Double)
            Me.txtMIRRRate.EditValue = value
        End Set
    End Property

    Public Property YearlyAppreciation() As Double
        Get
            Return Me.txtYearlyAppreciation.EditValue
        End Get

        Set(ByVal value As Double)
            Me.txtYearlyAppreciation.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' SoldLoanAmount, SoldInterestRate and SoldYears are three values in separate editors, and
    ''' nothing here checks that they agree with each other.
    ''' </summary>
    Public Property SoldLoanAmount() As Double
        Get
            Return Me.txtSoldLoanAmount.EditValue
        End Get

        Set(ByVal value As Double)
            Me.txtSoldLoanAmount.EditValue = value
        End Set
    End Property

    Public Property SoldInterestRate() As Double
        Get
            Return Me.txtSoldInterestRate.EditValue
        End Get

        Set(ByVal value As Double)
            Me.txtSoldInterestRate.EditValue = value
        End Set
    End Property

    Public Property SoldYears() As Double
        Get
            Return Me.txtSoldYears.EditValue
        End Get

        Set(ByVal value As Double)
            Me.txtSoldYears.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' LoanOne to LoanThree pair by number with InterestOne to InterestThree and YearsOne to
    ''' YearsThree, and this class only stores them.
    ''' </summary>
    Public Property LoanOne() As Double
        Get
            Return Me.txtLoanOne.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtLoanOne.EditValue = value
        End Set
    End Property

    Public Property LoanTwo() As Double
        Get
            Return Me.txtLoanTwo.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtLoanTwo.EditValue = value
        End Set
    End Property

    Public Property LoanThree() As Double
        Get
            Return Me.txtLoanThree.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtLoanThree.EditValue = value
        End Set
    End Property

    Public Property InterestOne() As Double
        Get
            Return Me.txtInterestOne.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtInterestOne.EditValue = value
        End Set
    End Property

    Public Property InterestTwo() As Double
        Get
            Return Me.txtInterestTwo.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtInterestTwo.EditValue = value
        End Set
    End Property

    Public Property InterestThree() As Double
        Get
            Return Me.txtInterestThree.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtInterestThree.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' The editor name is singular, txtYearOne, and YearsTwo and YearsThree follow the same pattern
    ''' with their own controls.
    ''' </summary>
    Public Property YearsOne() As Double
        Get
            Return Me.txtYearOne.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtYearOne.EditValue = value
        End Set
    End Property

    Public Property YearsTwo() As Double
        Get
            Return Me.txtYearTwo.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtYearTwo.EditValue = value
        End Set
    End Property

    Public Property YearsThree() As Double
        Get
            Return Me.txtYearThree.EditValue
        End Get
        Set(ByVal value As Double)
            Me.txtYearThree.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Closes without reading or validating any input, so whatever the editors hold is what the
    ''' properties return.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the same Close call as OK and reverts nothing, so edits made before Cancel stay in the
    ''' editors and are still what the properties return.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
