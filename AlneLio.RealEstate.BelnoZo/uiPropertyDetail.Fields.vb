' Wraps a property-detail editing panel. Each public property reads or writes one child editor and
' converts between that editor's value or text and an Integer, Decimal or String, so callers never
' touch the controls directly. In the other direction, value-changed, text-changed and
' button-click handlers on those editors re-raise a public event carrying the current value, so an
' owner can react to edits such as square footage, taxes or door counts. The user can rearrange
' the panel, and the arrangement is saved or restored under one fixed name through
' InterfaceLayout.
Imports AlneLio.RealEstate.Data.EntityClasses

Partial Public Class uiPropertyDetail
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each delegate passes only the new value, not a sender and EventArgs pair, so a handler
    ''' cannot tell from its arguments which instance raised it. The value type differs by group:
    ''' String for the room counts and money fields, AreaEntity for the area picker, Decimal for the
    ''' two button clicks and Integer for the door and window counts.
    ''' </summary>
    Public Delegate Sub SquareFeet_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub BathroomQTY_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub BedroomQTY_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub TotalRoomsQTY_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub Insurance_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub Taxes_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub Area_ChangedEventHandler(ByVal value As AreaEntity)
    Public Delegate Sub EquityButton_ClickedEventHandler(ByVal value As Decimal)
    Public Delegate Sub FMVButton_ClickedEventHandler(ByVal value As Decimal)
    Public Delegate Sub WindowQuantity_ChangedEventHandler(ByVal value As Integer)
    Public Delegate Sub IndoorQuantity_ChangedEventHandler(ByVal value As Integer)
    Public Delegate Sub GaragDoorQuantity_ChangedEventHandler(ByVal value As Integer)

    ''' <summary>
    ''' Setting a property such as WindowQuantity or Taxes in code changes the editor's value. Its
    ''' change handler, and therefore one of these events, can then fire during loading as well as
    ''' on user edits.
    ''' </summary>
    Public Event SquareFeet_Changed As SquareFeet_ChangedEventHandler
    Public Event BathroomQTY_Changed As BathroomQTY_ChangedEventHandler
    Public Event BedroomQTY_Changed As BedroomQTY_ChangedEventHandler
    Public Event TotalRoomsQTY_Changed As TotalRoomsQTY_ChangedEventHandler
    Public Event Insurance_Changed As Insurance_ChangedEventHandler
    Public Event Taxes_Changed As Taxes_ChangedEventHandler
    Public Event Area_Changed As Area_ChangedEventHandler
    Public Event EquityButton_Clicked As EquityButton_ClickedEventHandler
    Public Event FMVButton_Clicked As FMVButton_ClickedEventHandler
    Public Event WindowQuantity_Changed As WindowQuantity_ChangedEventHandler
    Public Event IndoorQuantity_Changed As IndoorQuantity_ChangedEventHandler
    Public Event GaragDoorQuantity_Changed As GaragDoorQuantity_ChangedEventHandler

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' This must follow InitializeComponent, because cboModule does not exist until the
        ' designer code has created it.
        Software.AddPropertyModuleNames(Me.cboModule)
    End Sub

    ''' <summary>
    ''' This is the key that SaveLayout and RestoreLayout both pass for LayoutControl1. Renaming it
    ''' makes RestoreLayout ask for a different name than the one earlier saves used.
    ''' </summary>
    Private Const _LayoutName As String = "PropertyDetailLayout"
    Public ReadOnly Property LayoutName As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property WindowQuantity As Integer
        Get
            ' CInt turns an empty editor (Nothing) into 0, and a value it cannot convert, such as
            ' non-numeric text, throws InvalidCastException. It rounds to the nearest even number,
            ' so 3.5 reads as 4 and 2.5 as 2. The two door-count properties below behave the same
            ' way.
            Return CInt(txtWindowQuantity.EditValue)
        End Get
        Set(value As Integer)
            txtWindowQuantity.EditValue = value
        End Set
    End Property
    Public Property GarageDoorQuantity As Integer
        Get
            Return CInt(txtGarageDoorQuantity.EditValue)
        End Get
        Set(value As Integer)
            txtGarageDoorQuantity.EditValue = value
        End Set
    End Property
    Public Property InteriorDoors As Integer
        Get
            Return CInt(txtDoorQuantity.EditValue)
        End Get
        Set(value As Integer)
            txtDoorQuantity.EditValue = value
        End Set
    End Property
    Public Property FMV As Decimal
        Get
            ' A cleared editor gives 0 through CDec, so callers cannot tell an empty FMV from a
            ' zero FMV; Equity below works the same way.
            Return CDec(txtFMV.EditValue)
        End Get
        Set(value As Decimal)
            txtFMV.EditValue = value
        End Set
    End Property
    Public Property AssessorNumber As String
        Get
            Return txtAssessorNumber.Text
        End Get
        Set(value As String)
            txtAssessorNumber.Text = value
        End Set
    End Property

    Public Property Equity As Decimal
        Get
            Return CDec(txtEquity.EditValue)
        End Get
        Set(value As Decimal)
            txtEquity.EditValue = value
        End Set
    End Property
    Public Property PropertyType As String
        Get
            Return UiPropertyType1.SelectedText
        End Get
        Set(value As String)
            UiPropertyType1.SelectedText = value
        End Set
    End Property
    Public Property PropertyStatus As String
        Get
            Return UiStatusTextButton1.SelectedText
        End Get
        Set(value As String)
            UiStatusTextButton1.SelectedText = value
        End Set
    End Property

    Public Property PropertyStyle As String
        Get
            Return UiPropertyStyleTextButton1.SelectedText
        End Get
        Set(value As String)
            UiPropertyStyleTextButton1.SelectedText = value
        End Set
    End Property

    Public Property Area As String
        Get
            ' The area is exchanged here as a String, whereas Area_Changed hands subscribers the
            ' full AreaEntity from UiAreaTextButton1.
            Return UiAreaTextButton1.Area
        End Get
        Set(value As String)
            UiAreaTextButton1.Area = value
        End Set
    End Property

    Public Property Address As String
        Get
            Return txtAddress.Text
        End Get
        Set(value As String)

            txtAddress.Text = value

        End Set
    End Property
    Public Property City As String
        Get
            Return txtCity.SelectedText
        End Get
        Set(value As String)
            txtCity.SelectedText = value
        End Set
    End Property
    Public Property State As String
        Get
            Return txtState.Text
        End Get
        Set(value As String)
            txtState.Text = value
        End Set
    End Property
    Public Property Zip As String
        Get
            Return txtZip.Text
        End Get
        Set(value As String)
            txtZip.Text = value
        End Set
    End Property
    Public Property County As String
        Get
            Return txtCounty.Text
        End Get
        Set(value As String)
            txtCounty.Text = value
        End Set
    End Property
    Public Property ModuleType As String
        Get
            Return cboModule.Text
        End Get
        Set(value As String)
            cboModule.Text = value
        End Set
    End Property
    Public Property Year As String
        Get
            Return txtYear.Text
        End Get
        Set(value As String)
            txtYear.Text = value
        End Set
    End Property
    Public Property TotalRooms As String
        Get
            Return txtTotalRms.Text
        End Get
        Set(value As String)
            txtTotalRms.Text = value
        End Set
    End Property
    Public Property Beds As String
        Get
            Return txtBedrooms.Text
        End Get
        Set(value As String)
            txtBedrooms.Text = value
        End Set
    End Property
    Public Property Baths As String
        Get
            Return txtBathrooms.Text
        End Get
        Set(value As String)
            txtBathrooms.Text = value
        End Set
    End Property
    Public Property SquareFeet As String
        Get
            ' The editor's value rather than its display text ("1,200.00"); a cleared field reads "0".
            Return CStr(CDec(txtSqFeet.EditValue))
        End Get
        Set(value As String)
            ' The value is assigned through Text rather than EditValue, so the editor parses the
            ' string. The getter above reads the resulting numeric value, not this string.
            txtSqFeet.Text = value
        End Set
    End Property
    Public Property LotSize As String
        Get
            Return txtLotSize.Text
        End Get
        Set(value As String)
            txtLotSize.Text = value
        End Set
    End Property
    Public Property Heating As String
        Get
            Return txtHeating.Text
        End Get
        Set(value As String)
            txtHeating.Text = value
        End Set
    End Property
    Public Property Cooling As String
        Get
            Return txtCooling.Text
        End Get
        Set(value As String)
            txtCooling.Text = value
        End Set
    End Property
    Public Property Foundation As String
        Get
            Return txtFoundation.Text
        End Get
        Set(value As String)
            txtFoundation.Text = value
        End Set
    End Property
    Public Property Exterior As String
        Get
            Return txtExterior.Text
        End Get
        Set(value As String)
            txtExterior.Text = value
        End Set
    End Property
    Public Property Garage As String
        Get
            Return txtGarage.Text
        End Get
        Set(value As String)
            txtGarage.Text = value
        End Set
    End Property
    Public Property LockBoxCode As String
        Get
            Return txtLockBox.Text
        End Get
        Set(value As String)
            txtLockBox.Text = value
        End Set
    End Property
    Public Property Taxes As String
        Get
            ' EditValue is converted to String implicitly, so a number comes back formatted by the
            ' current culture rather than as the editor's display text. An empty editor gives
            ' Nothing. TaxAssessment and Insurance below follow the same path.
            Return txtTaxes.EditValue
        End Get
        Set(value As String)
            txtTaxes.EditValue = value
        End Set
    End Property
    Public Property TaxAssessment As String
        Get
            Return txtTaxAssessment.EditValue
        End Get
        Set(value As String)
            txtTaxAssessment.EditValue = value
        End Set
    End Property
    Public Property Insurance As String
        Get
            Return txtInsurance.EditValue
        End Get
        Set(value As String)
            txtInsurance.EditValue = value
        End Set
    End Property
    Public Sub Customize()
        ' This opens the LayoutControl's customization form so the user can move or hide items.
        ' Nothing here persists the result; SaveLayout must be called for it to be stored under
        ' LayoutName.
        LayoutControl1.ShowCustomizationForm()
    End Sub

    Private Sub txtSqFeet_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtSqFeet.EditValueChanged
        ' EditValue, an Object, is converted implicitly to the String parameter. A cleared editor
        ' therefore passes Nothing, unlike the SquareFeet getter, which yields "0".
        RaiseEvent SquareFeet_Changed(txtSqFeet.EditValue)
    End Sub


    ''' <summary>
    ''' Bath, bedroom and total-room counts are sent the same way, as the editor value converted to
    ''' String. That can differ from the Text that the Baths, Beds and TotalRooms properties return.
    ''' </summary>
    Private Sub txtBathrooms_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtBathrooms.EditValueChanged
        RaiseEvent BathroomQTY_Changed(txtBathrooms.EditValue)
    End Sub

    Private Sub txtBedrooms_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtBedrooms.EditValueChanged
        RaiseEvent BedroomQTY_Changed(txtBedrooms.EditValue)
    End Sub

    Private Sub txtTotalRms_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtTotalRms.EditValueChanged
        RaiseEvent TotalRoomsQTY_Changed(txtTotalRms.EditValue)
    End Sub

    Private Sub txtInsurance_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtInsurance.EditValueChanged
        RaiseEvent Insurance_Changed(txtInsurance.EditValue)
    End Sub

    Private Sub txtTaxes_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtTaxes.EditValueChanged
        RaiseEvent Taxes_Changed(txtTaxes.EditValue)
    End Sub

    Public Sub SaveLayout()
        ' Saving and restoring go through the same LayoutName key, so a layout arranged in
        ' Customize and saved here is the one RestoreLayout asks for.
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub
    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

    Private Sub UiAreaTextButton1_Area_Changed(ByVal Area As RealEstate.Data.EntityClasses.AreaEntity) Handles UiAreaTextButton1.Area_Changed
        ' The AreaEntity is forwarded unchanged, so subscribers get the entity the area picker
        ' chose rather than the string the Area property returns.
        RaiseEvent Area_Changed(Area)
    End Sub

    Private Sub txtEquity_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtEquity.ButtonClick
        ' The value comes from the Equity getter, so a click on an empty editor sends 0. The
        ' handler ignores e, so any button on the editor raises this same event; the FMV handler
        ' below behaves alike.
        RaiseEvent EquityButton_Clicked(Equity)
    End Sub

    Private Sub txtFMV_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtFMV.ButtonClick
        RaiseEvent FMVButton_Clicked(FMV)
    End Sub
    Private Sub txtDoorQuantity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDoorQuantity.TextChanged
        ' This fires on every text change, not only when editing ends. The count sent is whatever
        ' EditValue converts to through CInt at that moment, and a value that will not convert
        ' throws from inside this handler.
        RaiseEvent IndoorQuantity_Changed(InteriorDoors)
    End Sub
    Private Sub txtGarageDoorQuantity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGarageDoorQuantity.TextChanged
        ' The garage-door count travels the same way. The event keeps its own spelling,
        ' GaragDoorQuantity_Changed, which subscribers must use.
        RaiseEvent GaragDoorQuantity_Changed(GarageDoorQuantity)
    End Sub
    Private Sub txtWindowQuantity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWindowQuantity.TextChanged
        ' The window count is read through the WindowQuantity getter, so an empty editor raises
        ' the event with 0.
        RaiseEvent WindowQuantity_Changed(WindowQuantity)
    End Sub
End Class
