' Runs a data-entry form for one seller call. SetFields builds the editors on the base layout.
' Save copies their values into a seller entity, a property lead, an owner linking the two and up
' to six liens, and RefreshScript clears the form for the next call. The seller, lead, owner and
' lien entities are class fields that persist across Save calls until RefreshScript replaces them.
' SetFields must run, from the layout-taking constructor or through IScript.SetFields, before Save
' or RefreshScript touch any editor, and layout saving, loading and deleting are handed to the
' Script base class.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class SellerScript
    Inherits Script
    Implements IScript
    ''' <summary>
    ''' Entity graph for the caller currently on screen; Save fills these objects in place, so a
    ''' second Save before RefreshScript writes into the same instances rather than building new
    ''' ones.
    ''' </summary>
    Private seller As New SellerEntity
    ''' <summary>
    ''' Receives the property fields and any non-empty lien rows, and is tied to the seller only
    ''' through the shared owner entity below.
    ''' </summary>
    Private PropertyLead As New PropertyleadEntity
    ''' <summary>
    ''' Joins seller and lead: Save adds this one instance to both the seller's and the lead's owner
    ''' collections.
    ''' </summary>
    Private PropertyOwner As New PropertyownerEntity

    ''' <summary>
    ''' One entity per lien row on the form; a row's entity is attached to the lead only when that
    ''' row has some input.
    ''' </summary>
    Private Lien1 As New LienEntity
    Private Lien2 As New LienEntity
    Private Lien3 As New LienEntity
    Private Lien4 As New LienEntity
    Private Lien5 As New LienEntity
    Private Lien6 As New LienEntity


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Leaves every editor field Nothing; SetFields has to be called through IScript before Save or
    ''' RefreshScript, or their first editor access throws a NullReferenceException.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The base constructor runs first so that Scriptlayout is available when SetFields adds the
    ''' editors to it.
    ''' </summary>
    Public Sub New(ByVal Script As SellerScriptEntity, ByVal layout As DevExpress.XtraLayout.LayoutControl)

        MyBase.New(Script, layout)

        SetFields()
    End Sub

    Public Sub RestoreLayout() Implements IScript.RestoreLayout

        ' Delegates entirely to the base class; this script keeps no layout state of its own.
        LoadScriptLayout()

    End Sub

    Public Sub SaveLayout() Implements IScript.SaveLayout

        SaveScriptLayout()

    End Sub
#End Region

#Region "Fields"
    ''' <summary>
    ''' Each call creates a fresh set of editors and reassigns every field to them, so calling it
    ''' again on the same layout adds a second set of controls. The caption strings are handed to
    ''' the layout helper together with each editor.
    ''' </summary>
    Protected Sub SetFields()

        With Scriptlayout

            FullName = .TextBox("Seller Full Name")
            FirstName = .TextBox("Seller First Name")
            LastName = .TextBox("Seller Last Name")
            SellerAddress = .TextBox("Seller Address")
            ' Lookup fields use custom picker controls added with AddControl, while free-text,
            ' date, memo, currency, decimal and percentage fields come from the layout's own
            ' factory methods.
            SellerCity = New uiCityTextButton
            .AddControl(SellerCity, "Seller City")
            SellerState = .TextBox("Seller State")
            SellerZip = .TextBox("Seller Zip")
            SellerPhone = .TextBox("Seller Phone")
            SellerFax = .TextBox("Seller Fax")
            SellerCell = .TextBox("Seller Cell")
            SellerWorkPhone = .TextBox("Seller Work Phone")
            SellerEmail = .TextBox("Seller Email")
            SellerWebsite = .TextBox("Seller Website")
            SellerLeadType = New uiLeadTypeTextButton
            .AddControl(SellerLeadType, "Seller Lead Type")
            SellerStatus = New uiSellerStatusTextButton
            .AddControl(SellerStatus, "Seller Status")
            SellerCallDate = .DateBox("Seller Call Date")
            SellerSellBy = .TextBox("Seller Sell By")
            SellerSellingReason = .MemoBox("Selling Reason")

            ' Assigning PropertyArea, a WithEvents field, also moves the Area_Changed handler onto
            ' the newly created picker, so the lead's area keeps following whichever picker is
            ' current.
            PropertyType = New uiPropertyTypeTextButton
            .AddControl(PropertyType, "Property Type")
            PropertyStatus = New uiPropertyStatusTextButton
            .AddControl(PropertyStatus, "Property Status")
            PropertyStyle = New uiPropertyStyleTextButton
            .AddControl(PropertyStyle, "Property Style")
            PropertyArea = New uiAreaTextButton
            .AddControl(PropertyArea, "Property Area")
            PropertyAddress = .TextBox("Property Address")
            PropertyCity = New uiCityTextButton
            .AddControl(PropertyCity, "Property City")
            PropertyState = .TextBox("Property State")
            PropertyZip = .TextBox("Property Zip")
            PropertyCounty = .TextBox("Property County")
            Insurance = .CurrencyTextBox("Insurance Amount")
            Taxes = .CurrencyTextBox("Tax Amount")
            TaxAssessment = .CurrencyTextBox("Tax Assessment")
            Year = .TextBox("Property Year")
            Baths = .DecimalTextBox("Bathrooms")
            Beds = .DecimalTextBox("Bedrooms")
            TotalRooms = .DecimalTextBox("Total Rooms")
            LotSize = .TextBox("Lot Size")
            SquareFeet = .TextBox("Square Feet")
            Heating = .TextBox("Heating")
            Cooling = .TextBox("Cooling")
            Foundation = .TextBox("Foundation")
            Exterior = .TextBox("Exterior")
            Garage = .TextBox("Garage")
            LockBoxCode = .TextBox("Lock Box Code")
            FMV = .TextBox("Fair Market Value")
            SalesPrice = .CurrencyTextBox("Sales Price")
            SalesDate = .DateBox("Sales Date")

            ' The six lien rows are built identically, each with loan type, lender picker, amount,
            ' rate, payment and schedule; Save and RefreshScript rely on the same numbering 1 to
            ' 6.
            LienLoanType1 = .TextBox("Lien One Loan Type")
            LienLender1 = New uiLenderTextButton
            .AddControl(LienLender1, "Lien One Lender")
            LienAmount1 = .CurrencyTextBox("Lien One Amount")
            LienInterestRate1 = .PercentageTextBox("Lien One Interest Rate")
            LienPaymentAmount1 = .CurrencyTextBox("Lien One Payment Amount")
            LienPaymentSchedule1 = New uiPaymentScheduleDropDown
            .AddControl(LienPaymentSchedule1, "Lien One Payment Schedule")

            LienLoanType2 = .TextBox("Lien Two Loan Type")
            LienLender2 = New uiLenderTextButton
            .AddControl(LienLender2, "Lien Two Lender")
            LienAmount2 = .CurrencyTextBox("Lien Two Amount")
            LienInterestRate2 = .PercentageTextBox("Lien Two Interest Rate")
            LienPaymentAmount2 = .CurrencyTextBox("Lien Two Payment Amount")
            LienPaymentSchedule2 = New uiPaymentScheduleDropDown
            .AddControl(LienPaymentSchedule2, "Lien Two Payment Schedule")

            LienLoanType3 = .TextBox("Lien Three Loan Type")
            LienLender3 = New uiLenderTextButton
            .AddControl(LienLender3, "Lien Three Lender")
            LienAmount3 = .CurrencyTextBox("Lien Three Amount")
            LienInterestRate3 = .PercentageTextBox("Lien Three Interest Rate")
            LienPaymentAmount3 = .CurrencyTextBox("Lien Three Payment Amount")
            LienPaymentSchedule3 = New uiPaymentScheduleDropDown
            .AddControl(LienPaymentSchedule3, "Lien Three Payment Schedule")

            LienLoanType4 = .TextBox("Lien Four Loan Type")
            LienLender4 = New uiLenderTextButton
            .AddControl(LienLender4, "Lien Four Lender")
            LienAmount4 = .CurrencyTextBox("Lien Four Amount")
            LienInterestRate4 = .PercentageTextBox("Lien Four Interest Rate")
            LienPaymentAmount4 = .CurrencyTextBox("Lien Four Payment Amount")
            LienPaymentSchedule4 = New uiPaymentScheduleDropDown
            .AddControl(LienPaymentSchedule4, "Lien Four Payment Schedule")

            LienLoanType5 = .TextBox("Lien Five Loan Type")
            LienLender5 = New uiLenderTextButton
            .AddControl(LienLender5, "Lien Five Lender")
            LienAmount5 = .CurrencyTextBox("Lien Five Amount")
            LienInterestRate5 = .PercentageTextBox("Lien Five Interest Rate")
            LienPaymentAmount5 = .CurrencyTextBox("Lien Five Payment Amount")
            LienPaymentSchedule5 = New uiPaymentScheduleDropDown
            .AddControl(LienPaymentSchedule5, "Lien Five Payment Schedule")

            LienLoanType6 = .TextBox("Lien Six Loan Type")
            LienLender6 = New uiLenderTextButton
            .AddControl(LienLender6, "Lien Six Lender")
            LienAmount6 = .CurrencyTextBox("Lien Six Amount")
            LienInterestRate6 = .PercentageTextBox("Lien Six Interest Rate")
            LienPaymentAmount6 = .CurrencyTextBox("Lien Six Payment Amount")
            LienPaymentSchedule6 = New uiPaymentScheduleDropDown
            .AddControl(LienPaymentSchedule6, "Lien Six Payment Schedule")

        End With

    End Sub
#End Region


#Region "Data"

    ''' <summary>
    ''' Explicit IScript entry point for scripts created with the parameterless constructor; it does
    ''' the same work as the constructor's own call.
    ''' </summary>
    Private Sub IScript_SetFields() Implements IScript.SetFields

        SetFields()

    End Sub


    Public Sub Save() Implements IScript.Save

        ' These Add calls must come before the save at the end, since the owner and lead are
        ' reachable from the seller only through these collections.
        seller.Propertyowner.Add(PropertyOwner)
        PropertyLead.Propertyowner.Add(PropertyOwner)

        seller.Name = FullName.Text
        seller.Firstname = FirstName.Text
        seller.Lastname = LastName.Text
        seller.Address = SellerAddress.Text
        ' Picker controls contribute their SelectedText, while plain editors contribute Text or
        ' EditValue.
        seller.City = SellerCity.SelectedText
        seller.State = SellerState.Text
        seller.Zip = SellerZip.Text
        seller.Phone = SellerPhone.Text
        seller.Fax = SellerFax.Text
        seller.Mobile = SellerCell.Text
        seller.Workphone = SellerWorkPhone.Text
        seller.Email = SellerEmail.Text
        seller.Website = SellerWebsite.Text

        seller.Leadtype = SellerLeadType.SelectedText
        seller.Status = SellerStatus.SelectedText
        ' EditValue is an Object, so these assignments rely on VB's late conversion to the entity
        ' property's type.
        seller.Calldate = SellerCallDate.EditValue
        seller.Sellby = SellerSellBy.Text
        seller.Sellingreason = SellerSellingReason.Text
        ' Tags the seller with the seller-lead module name rather than a value taken from the
        ' form.
        seller.Module = SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.SellerLead)

        PropertyLead.Propertytype = PropertyType.SelectedText
        PropertyLead.Status = PropertyStatus.SelectedText
        PropertyLead.Style = PropertyStyle.SelectedText
        PropertyLead.Address = PropertyAddress.Text
        PropertyLead.City = PropertyCity.SelectedText
        PropertyLead.State = PropertyState.Text
        PropertyLead.Zip = PropertyZip.Text
        PropertyLead.County = PropertyCounty.Text
        PropertyLead.Insurance = Insurance.EditValue
        PropertyLead.Taxes = Taxes.EditValue
        PropertyLead.Taxassessedvalue = TaxAssessment.EditValue
        PropertyLead.Yearbuilt = Year.Text
        PropertyLead.Baths = Baths.EditValue
        PropertyLead.Beds = Beds.EditValue
        PropertyLead.Totalrooms = TotalRooms.EditValue
        PropertyLead.Lotsize = LotSize.Text
        PropertyLead.Squarefeet = SquareFeet.EditValue
        PropertyLead.Heating = Heating.Text
        PropertyLead.Cooling = Cooling.Text
        PropertyLead.Foundation = Foundation.Text
        PropertyLead.Exterior = Exterior.Text
        PropertyLead.Garage = Garage.Text
        PropertyLead.Lockboxcode = LockBoxCode.Text
        ' Module tags are fixed for this script, so every lead saved here carries the same module
        ' value whatever the user entered.
        PropertyLead.Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.Lead)

        PropertyLead.Fmv = FMV.EditValue
        PropertyLead.Salesprice = SalesPrice.EditValue
        PropertyLead.Salesdate = SalesDate.EditValue

        ' A row counts as filled when any one of its six inputs differs from the blank state
        ' RefreshScript leaves: empty text, no bank, zero amounts and rate, empty schedule.
        ' Because Or rather than OrElse is used, all six checks are evaluated every time. Example:
        ' only an interest rate of 5 entered gives True, and the lien is saved with empty loan
        ' type, no lender and zero amounts; a fully blank row gives False and is skipped.
        If LienLoanType1.Text <> "" Or LienLender1.Bank IsNot Nothing Or Not LienAmount1.EditValue = 0 Or Not LienInterestRate1.EditValue = 0 Or Not LienPaymentAmount1.EditValue = 0 Or LienPaymentSchedule1.PaymentType <> "" Then
            Lien1.Loantype = LienLoanType1.Text
            Lien1.Lender_ = LienLender1.Bank
            Lien1.Lienamount = LienAmount1.EditValue
            Lien1.Interestrate = LienInterestRate1.EditValue
            Lien1.Paymentamount = LienPaymentAmount1.EditValue
            Lien1.Paymenttype = LienPaymentSchedule1.PaymentType

            PropertyLead.Lien.Add(Lien1)
        End If

        ' Same test and copy as row one, applied to the second row's editors and entity.
        If LienLoanType2.Text <> "" Or LienLender2.Bank IsNot Nothing Or Not LienAmount2.EditValue = 0 Or Not LienInterestRate2.EditValue = 0 Or Not LienPaymentAmount2.EditValue = 0 Or LienPaymentSchedule2.PaymentType <> "" Then
            Lien2.Loantype = LienLoanType2.Text
            Lien2.Lender_ = LienLender2.Bank
            Lien2.Lienamount = LienAmount2.EditValue
            Lien2.Interestrate = LienInterestRate2.EditValue
            Lien2.Paymentamount = LienPaymentAmount2.EditValue
            Lien2.Paymenttype = LienPaymentSchedule2.PaymentType

            PropertyLead.Lien.Add(Lien2)
        End If

        If LienLoanType3.Text <> "" Or LienLender3.Bank IsNot Nothing Or Not LienAmount3.EditValue = 0 Or Not LienInterestRate3.EditValue = 0 Or Not LienPaymentAmount3.EditValue = 0 Or LienPaymentSchedule3.PaymentType <> "" Then
            Dim Lien3 As New LienEntity
            Lien3.Loantype = LienLoanType3.Text
            Lien3.Lender_ = LienLender3.Bank
            Lien3.Lienamount = LienAmount3.EditValue
            Lien3.Interestrate = LienInterestRate3.EditValue
            Lien3.Paymentamount = LienPaymentAmount3.EditValue
            Lien3.Paymenttype = LienPaymentSchedule3.PaymentType

            PropertyLead.Lien.Add(Lien3)
        End If

        ' Rows four to six repeat the row-one pattern with their own editors and entities.
        If LienLoanType4.Text <> "" Or LienLender4.Bank IsNot Nothing Or Not LienAmount4.EditValue = 0 Or Not LienInterestRate4.EditValue = 0 Or Not LienPaymentAmount4.EditValue = 0 Or LienPaymentSchedule4.PaymentType <> "" Then
            Lien4.Loantype = LienLoanType4.Text
            Lien4.Lender_ = LienLender4.Bank
            Lien4.Lienamount = LienAmount4.EditValue
            Lien4.Interestrate = LienInterestRate4.EditValue
            Lien4.Paymentamount = LienPaymentAmount4.EditValue
            Lien4.Paymenttype = LienPaymentSchedule4.PaymentType

            PropertyLead.Lien.Add(Lien4)
        End If

        If LienLoanType5.Text <> "" Or LienLender5.Bank IsNot Nothing Or Not LienAmount5.EditValue = 0 Or Not LienInterestRate5.EditValue = 0 Or Not LienPaymentAmount5.EditValue = 0 Or LienPaymentSchedule5.PaymentType <> "" Then
            Lien5.Loantype = LienLoanType5.Text
            Lien5.Lender_ = LienLender5.Bank
            Lien5.Lienamount = LienAmount5.EditValue
            Lien5.Interestrate = LienInterestRate5.EditValue
            Lien5.Paymentamount = LienPaymentAmount5.EditValue
            Lien5.Paymenttype = LienPaymentSchedule5.PaymentType

            PropertyLead.Lien.Add(Lien5)
        End If

        If LienLoanType6.Text <> "" Or LienLender6.Bank IsNot Nothing Or Not LienAmount6.EditValue = 0 Or Not LienInterestRate6.EditValue = 0 Or Not LienPaymentAmount6.EditValue = 0 Or LienPaymentSchedule6.PaymentType <> "" Then
            Lien6.Loantype = LienLoanType6.Text
            Lien6.Lender_ = LienLender6.Bank
            Lien6.Lienamount = LienAmount6.EditValue
            Lien6.Interestrate = LienInterestRate6.EditValue
            Lien6.Paymentamount = LienPaymentAmount6.EditValue
            Lien6.Paymenttype = LienPaymentSchedule6.PaymentType

            PropertyLead.Lien.Add(Lien6)
        End If

        ' Only the seller is passed here; the owner, lead and liens reach the save solely through
        ' the collections filled above.
        Try
            Database.SaveEntity(seller)

        Catch ex As Exception
            ' A failure is reported to the user with the full exception text and swallowed, so
            ' callers of Save get no signal and the unsaved entities stay in the fields.
            XtraMessageBox.Show(ex.ToString, "Error Saving")
        End Try


    End Sub

    Public Sub RefreshScript() Implements IScript.RefreshScript

        ' New entities, so the next Save adds the next caller instead of updating this one.
        seller = New SellerEntity
        PropertyLead = New PropertyleadEntity
        PropertyOwner = New PropertyownerEntity
        Lien1 = New LienEntity
        Lien2 = New LienEntity
        Lien4 = New LienEntity
        Lien5 = New LienEntity
        Lien6 = New LienEntity
        ' Text editors go back to empty strings and numeric editors to 0, matching exactly the
        ' blank state that Save's lien test treats as an empty row.
        FullName.Text = ""
        FirstName.Text = ""
        LastName.Text = ""
        SellerAddress.Text = ""
        SellerCity.SelectedText = ""
        SellerState.Text = ""
        SellerZip.Text = ""
        SellerPhone.Text = ""
        SellerFax.Text = ""
        SellerCell.Text = ""
        SellerWorkPhone.Text = ""
        SellerEmail.Text = ""
        SellerWebsite.Text = ""

        SellerLeadType.SelectedText = ""
        SellerStatus.SelectedText = ""
        ' Date editors are cleared through Text rather than EditValue.
        SellerCallDate.Text = ""
        SellerSellBy.Text = ""
        SellerSellingReason.Text = ""

        PropertyType.SelectedText = ""
        PropertyStatus.SelectedText = ""
        PropertyStyle.SelectedText = ""
        ' Clears the picker's shown name only; the lead keeps the area last picked.
        PropertyArea.Area = ""
        PropertyAddress.Text = ""
        PropertyCity.SelectedText = ""
        PropertyState.Text = ""
        PropertyZip.Text = ""
        PropertyCounty.Text = ""
        ' Zero rather than empty is used for currency and decimal editors, so a refreshed form
        ' saves these as 0 if left untouched.
        Insurance.EditValue = 0
        Taxes.EditValue = 0
        TaxAssessment.EditValue = 0
        Year.Text = ""
        Baths.EditValue = 0
        Beds.EditValue = 0
        TotalRooms.EditValue = 0
        LotSize.Text = ""
        SquareFeet.Text = ""
        Heating.Text = ""
        Cooling.Text = ""
        Foundation.Text = ""
        Exterior.Text = ""
        Garage.Text = ""
        LockBoxCode.Text = ""

        FMV.EditValue = 0
        SalesPrice.EditValue = 0
        SalesDate.Text = ""

        LienLoanType1.Text = ""
        ' Clearing the lender to Nothing is what lets the lien test's IsNot Nothing check see the
        ' row as empty again.
        LienLender1.Bank = Nothing
        LienAmount1.EditValue = 0
        LienInterestRate1.EditValue = 0
        LienPaymentAmount1.EditValue = 0
        LienPaymentSchedule1.PaymentType = ""

        LienLoanType2.Text = ""
        LienLender2.Bank = Nothing
        LienAmount2.EditValue = 0
        LienInterestRate2.EditValue = 0
        LienPaymentAmount2.EditValue = 0
        LienPaymentSchedule2.PaymentType = ""

        LienLoanType3.Text = ""
        LienLender3.Bank = Nothing
        LienAmount3.EditValue = 0
        LienInterestRate3.EditValue = 0
        LienPaymentAmount3.EditValue = 0
        LienPaymentSchedule3.PaymentType = ""

        LienLoanType4.Text = ""
        LienLender4.Bank = Nothing
        LienAmount4.EditValue = 0
        LienInterestRate4.EditValue = 0
        LienPaymentAmount4.EditValue = 0
        LienPaymentSchedule4.PaymentType = ""

        LienLoanType5.Text = ""
        LienLender5.Bank = Nothing
        LienAmount5.EditValue = 0
        LienInterestRate5.EditValue = 0
        LienPaymentAmount5.EditValue = 0
        LienPaymentSchedule5.PaymentType = ""

        LienLoanType6.Text = ""
        LienLender6.Bank = Nothing
        LienAmount6.EditValue = 0
        LienInterestRate6.EditValue = 0
        LienPaymentAmount6.EditValue = 0
        LienPaymentSchedule6.PaymentType = ""

    End Sub

#End Region


    Public Sub DeleteScript() Implements IScript.DeleteScript
        ' Removes only the stored layout through the base class; entities, editors and any saved
        ' database rows are left as they are.
        DeleteScriptLayout()


    End Sub

    ''' <summary>
    ''' The picker's Area is only the shown name; the lead takes the picked area itself.
    ''' </summary>
    Private Sub PropertyArea_Area_Changed(ByVal area As AreaEntity) Handles PropertyArea.Area_Changed
        ' Writes into whichever lead entity the field holds when the event fires, so an area
        ' picked before RefreshScript goes to the replaced lead, and the new lead has none until
        ' the picker raises the event again.
        PropertyLead.Area_ = area
    End Sub


    ''' <summary>
    ''' Editor fields are Nothing until SetFields runs and are replaced on each later SetFields
    ''' call.
    ''' </summary>
    Private FullName As DevExpress.XtraEditors.TextEdit
    Private FirstName As DevExpress.XtraEditors.TextEdit
    Private LastName As DevExpress.XtraEditors.TextEdit
    Private SellerAddress As DevExpress.XtraEditors.TextEdit
    Private SellerCity As uiCityTextButton
    Private SellerState As DevExpress.XtraEditors.TextEdit
    Private SellerZip As DevExpress.XtraEditors.TextEdit
    Private SellerPhone As DevExpress.XtraEditors.TextEdit
    Private SellerFax As DevExpress.XtraEditors.TextEdit
    Private SellerCell As DevExpress.XtraEditors.TextEdit
    Private SellerWorkPhone As DevExpress.XtraEditors.TextEdit
    Private SellerEmail As DevExpress.XtraEditors.TextEdit
    Private SellerWebsite As DevExpress.XtraEditors.TextEdit
    Private SellerLeadType As uiLeadTypeTextButton
    Private SellerStatus As uiSellerStatusTextButton
    Private SellerCallDate As DevExpress.XtraEditors.DateEdit
    Private SellerSellBy As DevExpress.XtraEditors.TextEdit
    Private SellerSellingReason As DevExpress.XtraEditors.MemoEdit

    Private PropertyType As uiPropertyTypeTextButton
    Private PropertyStatus As uiPropertyStatusTextButton
    Private PropertyStyle As uiPropertyStyleTextButton
    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on PropertyArea_Area_Changed binds to
    ''' whatever picker this field currently holds.
    ''' </summary>
    Private WithEvents PropertyArea As uiAreaTextButton
    Private PropertyAddress As DevExpress.XtraEditors.TextEdit
    Private PropertyCity As uiCityTextButton
    Private PropertyState As DevExpress.XtraEditors.TextEdit
    Private PropertyZip As DevExpress.XtraEditors.TextEdit
    Private PropertyCounty As DevExpress.XtraEditors.TextEdit
    Private Insurance As DevExpress.XtraEditors.TextEdit
    Private Taxes As DevExpress.XtraEditors.TextEdit
    Private TaxAssessment As DevExpress.XtraEditors.TextEdit
    Private Year As DevExpress.XtraEditors.TextEdit
    Private Baths As DevExpress.XtraEditors.TextEdit
    Private Beds As DevExpress.XtraEditors.TextEdit
    Private TotalRooms As DevExpress.XtraEditors.TextEdit
    Private LotSize As DevExpress.XtraEditors.TextEdit
    Private SquareFeet As DevExpress.XtraEditors.TextEdit
    Private Heating As DevExpress.XtraEditors.TextEdit
    Private Cooling As DevExpress.XtraEditors.TextEdit
    Private Foundation As DevExpress.XtraEditors.TextEdit
    Private Exterior As DevExpress.XtraEditors.TextEdit
    Private Garage As DevExpress.XtraEditors.TextEdit
    Private LockBoxCode As DevExpress.XtraEditors.TextEdit
    Private FMV As DevExpress.XtraEditors.TextEdit
    Private SalesPrice As DevExpress.XtraEditors.TextEdit
    Private SalesDate As DevExpress.XtraEditors.DateEdit

    ''' <summary>
    ''' Lien editors are grouped by row number; the suffix must match the entity field used for that
    ''' row in Save.
    ''' </summary>
    Private LienLoanType1 As DevExpress.XtraEditors.TextEdit
    Private LienLender1 As uiLenderTextButton
    Private LienAmount1 As DevExpress.XtraEditors.TextEdit
    Private LienInterestRate1 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentAmount1 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentSchedule1 As uiPaymentScheduleDropDown
    Private LienLoanType2 As DevExpress.XtraEditors.TextEdit
    Private LienLender2 As uiLenderTextButton
    Private LienAmount2 As DevExpress.XtraEditors.TextEdit
    Private LienInterestRate2 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentAmount2 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentSchedule2 As uiPaymentScheduleDropDown
    Private LienLoanType3 As DevExpress.XtraEditors.TextEdit
    Private LienLender3 As uiLenderTextButton
    Private LienAmount3 As DevExpress.XtraEditors.TextEdit
    Private LienInterestRate3 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentAmount3 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentSchedule3 As uiPaymentScheduleDropDown
    Private LienLoanType4 As DevExpress.XtraEditors.TextEdit
    Private LienLender4 As uiLenderTextButton
    Private LienAmount4 As DevExpress.XtraEditors.TextEdit
    Private LienInterestRate4 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentAmount4 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentSchedule4 As uiPaymentScheduleDropDown
    Private LienLoanType5 As DevExpress.XtraEditors.TextEdit
    Private LienLender5 As uiLenderTextButton
    Private LienAmount5 As DevExpress.XtraEditors.TextEdit
    Private LienInterestRate5 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentAmount5 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentSchedule5 As uiPaymentScheduleDropDown
    Private LienLoanType6 As DevExpress.XtraEditors.TextEdit
    Private LienLender6 As uiLenderTextButton
    Private LienAmount6 As DevExpress.XtraEditors.TextEdit
    Private LienInterestRate6 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentAmount6 As DevExpress.XtraEditors.TextEdit
    Private LienPaymentSchedule6 As uiPaymentScheduleDropDown
End Class
