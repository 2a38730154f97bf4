' Lender data-entry scripts. LenderScript holds the editors and the field copy shared by every
' lender kind, and three subclasses add kind-specific editors, stamp a numeric Discriminator on a
' LenderEntity and persist it. The base Script constructor builds Scriptlayout first, then the
' subclass constructor calls SetFields, which calls LenderScript.SetFields first to create the
' common editors. Save passes the subclass's entity to LenderScript.Save to copy the common
' values, sets the extra columns, queues the entity on the inherited unit of work and commits.
' RefreshScript clears the common editors, then the extra ones, and replaces the entity with the
' same Discriminator the constructor used.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

''' <summary>
''' Does not implement IScript itself, and neither of its constructors calls SetFields, so every
''' subclass must call SetFields before the editor fields are usable.
''' </summary>
Public Class LenderScript
    Inherits Script

    Protected FullName As TextEdit
    Protected FirstName As TextEdit
    Protected LastName As TextEdit
    Protected LenderAddress As TextEdit
    Protected LenderCity As uiCityTextButton
    Protected LenderState As TextEdit
    Protected LenderZip As TextEdit
    Protected LenderPhone As TextEdit
    Protected LenderFax As TextEdit
    Protected LenderCell As TextEdit
    Protected LenderWorkPhone As TextEdit
    Protected LenderEmail As TextEdit
    Protected LenderWebsite As TextEdit
    Protected FundingTime As TextEdit
    Protected MaximumLTV As TextEdit
    Protected PropertyTypes As MemoEdit
    Protected DealTypes As MemoEdit
    Protected LoanTerm As TextEdit
    Protected LendingArea As MemoEdit
    Protected Documentation As MemoEdit
    Protected MinimumLoanAmount As TextEdit
    Protected MaximumLoanAmount As TextEdit
    Protected LienPositions As MemoEdit
    Protected ApprovalTime As TextEdit
    Protected CreditTypes As MemoEdit
    Protected CompanyName As TextEdit
    Protected PrepaymentPenalty As TextEdit
    Protected Points As TextEdit
    Protected MinimumFICO As TextEdit

    ''' <summary>
    ''' Every editor field stays Nothing until SetFields runs. Save and RefreshScript dereference
    ''' them, so neither may be called before SetFields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Script As ScriptEntity, ByVal layout As LayoutControl)
        MyBase.New(Script, layout)
    End Sub

    Public Overridable Sub RestoreLayout()
        MyBase.LoadScriptLayout()

    End Sub

    Public Overridable Sub SaveLayout()
        MyBase.SaveScriptLayout()
    End Sub
    ''' <summary>
    ''' Editors are created by label through the layout helpers, in this order. An override that
    ''' skips MyBase.SetFields leaves every common editor Nothing, and LenderScript.Save would then
    ''' fail.
    ''' </summary>
    Protected Overridable Sub SetFields()

        With MyBase.Scriptlayout

            FullName = .TextBox("Lender Full Name")
            FirstName = .TextBox("Lender First Name")
            LastName = .TextBox("Lender Last Name")
            LenderAddress = .TextBox("Lender Address")
            ' The city picker is a custom control, so it is created here and added with AddControl
            ' rather than a typed helper. Its value is read and cleared through SelectedText, not
            ' Text.
            LenderCity = New uiCityTextButton
            .AddControl(LenderCity, "Lender City")
            LenderState = .TextBox("Lender State")
            LenderZip = .TextBox("Lender Zip")
            LenderPhone = .TextBox("Lender Phone")
            LenderFax = .TextBox("Lender Fax")
            LenderCell = .TextBox("Lender Cell")
            LenderWorkPhone = .TextBox("Lender Work Phone")
            LenderEmail = .TextBox("Lender Email")
            LenderWebsite = .TextBox("Lender Website")
            FundingTime = .TextBox("Funding Time")
            ' Percentage, currency and number boxes are the ones Save reads through
            ' CDec(EditValue). The plain text boxes are read through Text.
            MaximumLTV = .PercentageTextBox("Maximum LTV")
            PropertyTypes = .MemoBox("Property Types")
            DealTypes = .MemoBox("Deal Types")
            LoanTerm = .TextBox("Loan Term")
            LendingArea = .MemoBox("Lending Area")
            Documentation = .MemoBox("Documentation")
            MinimumLoanAmount = .CurrencyTextBox("Minimum Loan Amount")
            MaximumLoanAmount = .CurrencyTextBox("Maximum Loan Amount")
            LienPositions = .MemoBox("Lien Position")
            ApprovalTime = .TextBox("Approval Time")
            CreditTypes = .MemoBox("Credit Types")
            CompanyName = .TextBox("Company Name")
            PrepaymentPenalty = .TextBox("Prepayment Penalty")
            Points = .PercentageTextBox("Points")
            MinimumFICO = .NumberTextBox("Minimum FICO")


        End With
    End Sub
    ''' <summary>
    ''' Copies the common editors into the given entity and saves nothing itself; the caller queues
    ''' and commits. Text boxes go in as Text and numeric boxes through CDec(EditValue), so a value
    ''' that cannot convert to Decimal throws here and the caller never reaches AddForSave.
    ''' </summary>
    Public Overridable Sub Save(ByVal Lender As LenderEntity)
        With Lender
            .Name = FullName.Text
            .Firstname = FirstName.Text
            .Lastname = LastName.Text
            .Address = LenderAddress.Text
            .City = LenderCity.SelectedText
            .State = LenderState.Text
            .Zip = LenderZip.Text
            .Phone = LenderPhone.Text
            .Fax = LenderFax.Text
            .Mobile = LenderCell.Text
            .Workphone = LenderWorkPhone.Text
            .Email = LenderEmail.Text
            .Website = LenderWebsite.Text
            .Fundingtime = FundingTime.Text
            .Maxltv = CDec(MaximumLTV.EditValue)
            .Propertytypes = PropertyTypes.Text
            .Dealtypes = DealTypes.Text
            .Loanterm = LoanTerm.Text
            .Lendingarea = LendingArea.Text
            .Documentation = Documentation.Text
            .Minloanamount = CDec(MinimumLoanAmount.EditValue)
            .Maxloanamount = CDec(MaximumLoanAmount.EditValue)
            .Lienpositions = LienPositions.Text
            .Approvaltime = ApprovalTime.Text
            .Credittypes = CreditTypes.Text
            .Companyname = CompanyName.Text
            .Prepaymentpenalty = PrepaymentPenalty.Text
            .Points = CDec(Points.EditValue)
            ' Minimum FICO is stored as a Decimal here, while PrivatelenderScript stores its own
            ' FICO score through CInt.
            .Minficoscore = CDec(MinimumFICO.EditValue)

        End With
    End Sub
    ''' <summary>
    ''' The currency, points and minimum FICO boxes are reset with EditValue = 0, so the next Save's
    ''' CDec reads 0 for them. The other editors, including Maximum LTV, are cleared through Text,
    ''' and the city through SelectedText.
    ''' </summary>
    Public Overridable Sub RefreshScript()
        FullName.Text = String.Empty
        FirstName.Text = String.Empty
        LastName.Text = String.Empty
        LenderAddress.Text = String.Empty
        LenderCity.SelectedText = String.Empty
        LenderState.Text = String.Empty
        LenderZip.Text = String.Empty
        LenderPhone.Text = String.Empty
        LenderFax.Text = String.Empty
        LenderCell.Text = String.Empty
        LenderWorkPhone.Text = String.Empty
        LenderEmail.Text = String.Empty
        LenderWebsite.Text = String.Empty
        FundingTime.Text = String.Empty
        MaximumLTV.Text = String.Empty
        PropertyTypes.Text = String.Empty
        DealTypes.Text = String.Empty
        LoanTerm.Text = String.Empty
        LendingArea.Text = String.Empty
        Documentation.Text = String.Empty
        MinimumLoanAmount.EditValue = 0
        MaximumLoanAmount.EditValue = 0
        LienPositions.Text = String.Empty
        ApprovalTime.Text = String.Empty
        CreditTypes.Text = String.Empty
        CompanyName.Text = String.Empty
        PrepaymentPenalty.Text = String.Empty
        Points.EditValue = 0
        MinimumFICO.EditValue = 0
    End Sub


End Class
Public Class NotebuyerScript
    Inherits LenderScript
    Implements IScript
    Private Lender As New LenderEntity
    Private NoteTypes As MemoEdit
    Private Yield As TextEdit
    Private ITV As TextEdit
    Public Sub New(ByVal Script As NoteBuyerScriptEntity, ByVal layout As LayoutControl)
        MyBase.New(Script, layout)
        ' Note buyers are stamped 2. RefreshScript sets the same value on each replacement entity,
        ' so both places must change together.
        Lender.Discriminator = 2
        SetFields()
    End Sub
    Protected Overrides Sub SetFields() Implements IScript.SetFields
        MyBase.SetFields()
        With MyBase.Scriptlayout


            NoteTypes = .MemoBox("Note Types")
            Yield = .PercentageTextBox("Yield")
            ITV = .PercentageTextBox("ITV")
        End With
    End Sub
    Public Overrides Sub RefreshScript() Implements IScript.RefreshScript
        MyBase.RefreshScript()
        NoteTypes.Text = String.Empty
        Yield.EditValue = 0
        ITV.EditValue = 0
        Lender = New LenderEntity
        Lender.Discriminator = 2
    End Sub

    ''' <summary>
    ''' MyBase.Save fills the common columns first. Note types, yield and ITV are then added, so the
    ''' entity is complete before AddForSave queues it.
    ''' </summary>
    Public Overloads Sub Save() Implements IScript.Save
        MyBase.Save(Lender)
        Lender.Notetypes = NoteTypes.Text
        Lender.Yield = CDec(Yield.EditValue)
        Lender.Itv = CDec(ITV.EditValue)
        '*****************Do Not Change Below this Line ****************************
        uow.AddForSave(Lender)
        ' A failed commit is only shown to the user. Save returns normally either way.
        Try
            Database.SaveUnitOfWork(uow)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving")
        End Try

    End Sub
    Public Overrides Sub RestoreLayout() Implements IScript.RestoreLayout
        MyBase.RestoreLayout()
    End Sub

    Public Overrides Sub SaveLayout() Implements IScript.SaveLayout
        MyBase.SaveLayout()
    End Sub

    Public Sub DeleteScript() Implements IScript.DeleteScript
        DeleteScriptLayout()
    End Sub
End Class
Public Class HardmoneyScript
    Inherits LenderScript
    Implements IScript
    Private Lender As New LenderEntity
    Private InterestRate As TextEdit

    Public Sub New(ByVal Script As HardMoneyScriptEntity, ByVal layout As LayoutControl)
        MyBase.New(Script, layout)
        ' Hard-money lenders are stamped 1, and RefreshScript repeats the same value.
        Lender.Discriminator = 1
        SetFields()
    End Sub
    Protected Overrides Sub SetFields() Implements IScript.SetFields
        MyBase.SetFields()
        With MyBase.Scriptlayout
            InterestRate = .PercentageTextBox("Interest Rate")
        End With
    End Sub
    Public Overrides Sub RefreshScript() Implements IScript.RefreshScript
        MyBase.RefreshScript()
        InterestRate.EditValue = 0
        Lender = New LenderEntity
        Lender.Discriminator = 1
    End Sub

    Public Overloads Sub Save() Implements IScript.Save
        MyBase.Save(Lender)
        ' Only the interest rate is added on top of the common lender columns.
        Lender.Interestrate = CDec(InterestRate.EditValue)
        '*****************Do Not Change Below this Line ****************************
        uow.AddForSave(Lender)
        Try
            Database.SaveUnitOfWork(uow)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving")
        End Try
    End Sub
    Public Overrides Sub RestoreLayout() Implements IScript.RestoreLayout
        MyBase.RestoreLayout()
    End Sub

    Public Overrides Sub SaveLayout() Implements IScript.SaveLayout
        MyBase.SaveLayout()
    End Sub

    Public Sub DeleteScript() Implements IScript.DeleteScript
        DeleteScriptLayout()
    End Sub
End Class
Public Class PrivatelenderScript
    Inherits LenderScript
    Implements IScript
    Private Lender As New LenderEntity
    Private InterestRate As TextEdit
    Private PrivateType As TextEdit
    Private FICOScore As TextEdit
    Private GrossSalary As TextEdit
    Private SocialSecurity As TextEdit
    Private Advisors As MemoEdit
    Private LeadType As uiLeadTypeTextButton

    Public Sub New(ByVal Script As PrivateLenderScriptEntity, ByVal layout As LayoutControl)
        MyBase.New(Script, layout)
        ' Private lenders are stamped 3, matching RefreshScript.
        Lender.Discriminator = 3
        SetFields()
    End Sub
    Protected Overrides Sub SetFields() Implements IScript.SetFields
        MyBase.SetFields()
        With MyBase.Scriptlayout
            InterestRate = .PercentageTextBox("Interest Rate")
            PrivateType = .TextBox("Private Type")
            FICOScore = .NumberTextBox("Fico Score")
            GrossSalary = .CurrencyTextBox("Gross Salary")
            SocialSecurity = .TextBox("Social Security")
            Advisors = .MemoBox("Advisors")
            LeadType = New uiLeadTypeTextButton
            ' The lead-type picker is a custom control, added with AddControl and read and cleared
            ' through SelectedText, like the city picker.
            .AddControl(LeadType, "Lead Type")
        End With
    End Sub
    Public Overrides Sub RefreshScript() Implements IScript.RefreshScript
        MyBase.RefreshScript()
        InterestRate.EditValue = 0
        PrivateType.Text = String.Empty
        FICOScore.EditValue = 0
        GrossSalary.EditValue = 0
        SocialSecurity.Text = 0
        Advisors.Text = String.Empty
        LeadType.SelectedText = String.Empty
        Lender = New LenderEntity
        Lender.Discriminator = 3
    End Sub

    Public Overloads Sub Save() Implements IScript.Save
        MyBase.Save(Lender)
        Lender.Interestrate = CDec(InterestRate.EditValue)
        Lender.Privatetype = PrivateType.Text
        ' CInt rounds half to even rather than truncating, so an EditValue of 700.5 stores 700 and
        ' 701.5 stores 702.
        Lender.Ficoscore = CInt(FICOScore.EditValue)
        Lender.Grosssalary = CDec(GrossSalary.EditValue)
        Lender.Socialsecurity = SocialSecurity.Text
        Lender.Advisortypes = Advisors.Text
        ' Lead type is whatever text the picker holds, and is empty after RefreshScript.
        Lender.Leadtype = LeadType.SelectedText
        '*****************Do Not Change Below this Line ****************************
        uow.AddForSave(Lender)
        Try
            Database.SaveUnitOfWork(uow)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving")
        End Try
    End Sub
    Public Overrides Sub RestoreLayout() Implements IScript.RestoreLayout
        MyBase.RestoreLayout()
    End Sub

    Public Overrides Sub SaveLayout() Implements IScript.SaveLayout
        MyBase.SaveLayout()
    End Sub
    Public Sub DeleteScript() Implements IScript.DeleteScript
        DeleteScriptLayout()
    End Sub
End Class
