' Holds the buyer editors shared by the landlord and retail buyer scripts and moves their values
' into a BuyerEntity. SetFields binds each field to an editor taken from Scriptlayout by caption.
' Save copies the editors into the entity it is given, and RefreshScript blanks them for the next
' entry. Neither constructor calls SetFields, so a derived class must call it before Save or
' RefreshScript, or the fields are still Nothing. Persisting the entity is left to the caller.
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class BuyerScript
    Inherits Script
    Protected FullName As DevExpress.XtraEditors.TextEdit
    Protected FirstName As DevExpress.XtraEditors.TextEdit
    Protected LastName As DevExpress.XtraEditors.TextEdit
    Protected BuyerAddress As DevExpress.XtraEditors.TextEdit
    Protected BuyerCity As uiCityTextButton
    Protected BuyerState As DevExpress.XtraEditors.TextEdit
    Protected BuyerZip As DevExpress.XtraEditors.TextEdit
    Protected BuyerPhone As DevExpress.XtraEditors.TextEdit
    Protected BuyerFax As DevExpress.XtraEditors.TextEdit
    Protected BuyerCell As DevExpress.XtraEditors.TextEdit
    Protected BuyerWorkPhone As DevExpress.XtraEditors.TextEdit
    Protected BuyerEmail As DevExpress.XtraEditors.TextEdit
    Protected BuyerWebsite As DevExpress.XtraEditors.TextEdit
    Protected BuyerPriceRange As DevExpress.XtraEditors.TextEdit
    Protected BuyerDownPayment As DevExpress.XtraEditors.TextEdit
    Protected BuyerSocialSecurity As DevExpress.XtraEditors.TextEdit
    Protected BuyerCreditScore As DevExpress.XtraEditors.TextEdit
    Protected BuyerFundingType As DevExpress.XtraEditors.TextEdit
    Protected BuyerMonthlyIncome As DevExpress.XtraEditors.TextEdit
    Protected BuyerMonthlyPayment As DevExpress.XtraEditors.TextEdit
    Protected BuyerLeadType As uiLeadTypeTextButton

    ''' <summary>
    ''' Passes nothing to Script, and no editors are bound until SetFields runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Forwards the script entity and layout control to the Script base, and leaves binding the
    ''' editors to the derived class.
    ''' </summary>
    Public Sub New(ByVal Script As ScriptEntity, ByVal layout As DevExpress.XtraLayout.LayoutControl)
        MyBase.New(Script, layout)
    End Sub

    ''' <summary>
    ''' The restore and save wrappers are Overridable so subclasses can expose them through IScript
    ''' while the work stays in Script.
    ''' </summary>
    Public Overridable Sub RestoreLayout()
        LoadScriptLayout()
    End Sub

    Public Overridable Sub SaveLayout()
        SaveScriptLayout()
    End Sub


    ''' <summary>
    ''' Text editors come from Scriptlayout by caption, and currency ones through CurrencyTextBox.
    ''' City and lead type are custom button controls created here and placed with AddControl.
    ''' Subclasses override this, call it first, then bind their extra fields.
    ''' </summary>
    Protected Overridable Sub SetFields()
        With Scriptlayout
            FullName = .TextBox("Buyer Full Name")
            FirstName = .TextBox("Buyer First Name")
            LastName = .TextBox("Buyer Last Name")
            BuyerAddress = .TextBox("Buyer Address")
            BuyerCity = New uiCityTextButton
            .AddControl(BuyerCity, "Buyer City")
            BuyerState = .TextBox("Buyer State")
            BuyerZip = .TextBox("Buyer Zip")
            BuyerPhone = .TextBox("Buyer Phone")
            BuyerFax = .TextBox("Buyer Fax")
            BuyerCell = .TextBox("Buyer Cell")
            BuyerWorkPhone = .TextBox("Buyer Work Phone")
            BuyerEmail = .TextBox("Buyer Email")
            BuyerWebsite = .TextBox("Buyer Website")
            BuyerPriceRange = .CurrencyTextBox("Price Range")
            BuyerDownPayment = .CurrencyTextBox("Down Payment")
            BuyerSocialSecurity = .TextBox("ocial Security")
            BuyerCreditScore = .TextBox("Credit Score")
            BuyerFundingType = .TextBox("Funding Type")
            BuyerMonthlyIncome = .CurrencyTextBox("Monthly Income")
            BuyerMonthlyPayment = .CurrencyTextBox("Monthly Payment")
            BuyerLeadType = New uiLeadTypeTextButton
            .AddControl(BuyerLeadType, "Lead Type")
        End With
    End Sub

    ''' <summary>
    ''' Copies every editor into the given entity without saving it. City and lead type come from
    ''' the buttons' SelectedText. Amounts are read from EditValue and converted to Decimal, so an
    ''' EditValue of Nothing becomes 0 rather than failing.
    ''' </summary>
    Public Overridable Sub Save(ByVal Buyer As BuyerEntity)

        Buyer.Name = FullName.Text
        Buyer.Firstname = FirstName.Text
        Buyer.Lastname = LastName.Text
        Buyer.Address = BuyerAddress.Text
        Buyer.City = BuyerCity.SelectedText
        Buyer.State = BuyerState.Text
        Buyer.Zip = BuyerZip.Text
        Buyer.Phone = BuyerPhone.Text
        Buyer.Fax = BuyerFax.Text
        Buyer.Mobile = BuyerCell.Text
        Buyer.Workphone = BuyerWorkPhone.Text
        Buyer.Email = BuyerEmail.Text
        Buyer.Website = BuyerWebsite.Text
        Buyer.Leadtype = BuyerLeadType.SelectedText
        Buyer.Pricerange = CType(BuyerPriceRange.EditValue, Decimal)
        Buyer.Downpayment = CType(BuyerDownPayment.EditValue, Decimal)
        Buyer.Socialsecurity = BuyerSocialSecurity.Text
        Buyer.Creditscore = BuyerCreditScore.Text
        Buyer.Fundingtype = BuyerFundingType.Text
        Buyer.Monthlyincome = CType(BuyerMonthlyIncome.EditValue, Decimal)
        Buyer.Monthlypayment = CType(BuyerMonthlyPayment.EditValue, Decimal)
    End Sub

    ''' <summary>
    ''' Clears every editor, including the amounts through Text, so the layout is ready for another
    ''' buyer. Subclasses clear their own fields after calling this.
    ''' </summary>
    Public Overridable Sub RefreshScript()
        FullName.Text = ""
        FirstName.Text = ""
        LastName.Text = ""
        BuyerAddress.Text = ""
        BuyerCity.SelectedText = ""
        BuyerState.Text = ""
        BuyerZip.Text = ""
        BuyerPhone.Text = ""
        BuyerFax.Text = ""
        BuyerCell.Text = ""
        BuyerWorkPhone.Text = ""
        BuyerEmail.Text = ""
        BuyerWebsite.Text = ""
        BuyerPriceRange.Text = ""
        BuyerDownPayment.Text = ""
        BuyerSocialSecurity.Text = ""
        BuyerCreditScore.Text = ""
        BuyerFundingType.Text = ""
        BuyerMonthlyIncome.Text = ""
        BuyerMonthlyPayment.Text = ""
        BuyerLeadType.SelectedText = ""
    End Sub

End Class
