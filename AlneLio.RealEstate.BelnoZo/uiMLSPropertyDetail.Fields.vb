' Wraps the editors of a property-detail form so callers read and write listing data through typed
' properties instead of touching the controls. Apart from LayoutName, each property maps onto a
' single editor. Numeric fields convert EditValue to Integer, Decimal or Date, and the other
' fields use Text or SelectedText. Editor changes and button clicks are relayed outward as the
' control's own events, so a host can react to room counts, square feet, taxes, insurance, area
' and the FMV and equity buttons without knowing the editors. The user can rearrange
' LayoutControl1, and that arrangement is saved and restored under LayoutName.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Partial Public Class uiMLSPropertyDetail
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Signatures for the events this control raises. Door and window counts pass Integer,
    ''' text-backed fields pass String, area passes the AreaEntity, and the two button events pass
    ''' the control itself.
    ''' </summary>
    Public Delegate Sub Area_ChangedEventHandler(ByVal value As AreaEntity)
    Public Delegate Sub BathroomQTY_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub BedroomQTY_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub EquityButton_ClickedEventHandler(ByVal sender As Object)
    Public Delegate Sub FMVButton_ClickedEventHandler(ByVal sender As Object)
    Public Delegate Sub GaragDoorQuantity_ChangedEventHandler(ByVal value As Integer)
    Public Delegate Sub IndoorQuantity_ChangedEventHandler(ByVal value As Integer)
    Public Delegate Sub Insurance_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub SquareFeet_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub Taxes_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub TotalRoomsQTY_ChangedEventHandler(ByVal value As String)
    Public Delegate Sub WindowQuantity_ChangedEventHandler(ByVal value As Integer)

    ' ===============================================================================================
    ' CONSTRUCTOR
    ' ===============================================================================================

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Software.AddPropertyModuleNames(cboModule)

    End Sub

    ' ===============================================================================================
    ' PROPERTIES
    ' ===============================================================================================

#Region "Properties"

    ''' <summary>
    ''' Key under which SaveLayout and RestoreLayout handle the arrangement of LayoutControl1.
    ''' Callers can only read it.
    ''' </summary>
    ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    ''' <summary>
    ''' CInt turns an empty editor (EditValue Nothing) into 0, so a cleared field reads as zero. The
    ''' same holds for the other CInt and CDec getters below.
    ''' </summary>
    Property WindowQuantity() As Integer
        Get
            Return CInt(txtWindowQuantity.EditValue)
        End Get
        Set(ByVal value As Integer)
            txtWindowQuantity.EditValue = value
        End Set
    End Property

    Property GarageDoorQuantity() As Integer
        Get
            Return CInt(txtGarageDoorQuantity.EditValue)
        End Get
        Set(ByVal value As Integer)
            txtGarageDoorQuantity.EditValue = value
        End Set
    End Property

    Property InteriorDoors() As Integer
        Get
            Return CInt(txtDoorQuantity.EditValue)
        End Get
        Set(ByVal value As Integer)
            txtDoorQuantity.EditValue = value
        End Set
    End Property

    Property FMV() As Decimal
        Get
            Return CDec(txtFMV.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtFMV.EditValue = value
        End Set
    End Property

    Property AssessorNumber() As String
        Get
            Return txtAssessorNumber.Text
        End Get
        Set(ByVal value As String)
            txtAssessorNumber.Text = value
        End Set
    End Property

    Property Equity() As Decimal
        Get
            Return CDec(txtEquity.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtEquity.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Type, status and style round-trip through the SelectedText of their picker controls rather
    ''' than through Text.
    ''' </summary>
    Property PropertyType() As String
        Get
            Return UiPropertyType1.SelectedText
        End Get
        Set(ByVal value As String)
            UiPropertyType1.SelectedText = value
        End Set
    End Property

    Property PropertyStatus() As String
        Get
            Return UiStatusTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiStatusTextButton1.SelectedText = value
        End Set
    End Property

    Property PropertyStyle() As String
        Get
            Return UiPropertyStyleTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiPropertyStyleTextButton1.SelectedText = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the string form of the area. The AreaEntity form only reaches the host through the
    ''' Area_Changed event further down.
    ''' </summary>
    Property Area() As String
        Get
            Return UiAreaTextButton1.Area
        End Get
        Set(ByVal value As String)
            UiAreaTextButton1.Area = value
        End Set
    End Property

    Property Address() As String
        Get
            Return txtAddress.Text
        End Get
        Set(ByVal value As String)
            txtAddress.Text = value
        End Set
    End Property

    Property City() As String
        Get
            Return txtCity.SelectedText
        End Get
        Set(ByVal value As String)
            txtCity.SelectedText = value
        End Set
    End Property

    Property State() As String
        Get
            Return txtState.Text
        End Get
        Set(ByVal value As String)
            txtState.Text = value
        End Set
    End Property

    Property Zip() As String
        Get
            Return txtZip.Text
        End Get
        Set(ByVal value As String)
            txtZip.Text = value
        End Set
    End Property

    Property County() As String
        Get
            Return txtCounty.Text
        End Get
        Set(ByVal value As String)
            txtCounty.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The combo's list is filled in the constructor by Software.AddPropertyModuleNames, after
    ''' InitializeComponent has created cboModule.
    ''' </summary>
    Property ModuleType() As String
        Get
            Return cboModule.Text
        End Get
        Set(ByVal value As String)
            cboModule.Text = value
        End Set
    End Property

    Property Year() As String
        Get
            Return txtYear.Text
        End Get
        Set(ByVal value As String)
            txtYear.Text = value
        End Set
    End Property

    Property TotalRooms() As String
        Get
            Return txtTotalRms.Text
        End Get
        Set(ByVal value As String)
            txtTotalRms.Text = value
        End Set
    End Property

    Property Beds() As String
        Get
            Return txtBedrooms.Text
        End Get
        Set(ByVal value As String)
            txtBedrooms.Text = value
        End Set
    End Property

    Property Baths() As String
        Get
            Return txtBathrooms.Text
        End Get
        Set(ByVal value As String)
            txtBathrooms.Text = value
        End Set
    End Property

    Property SquareFeet() As String
        Get
            ' The editor's value rather than its display text ("1,200"); a cleared field reads "0".
            Return CStr(CDec(txtSqFeet.EditValue))
        End Get
        Set(ByVal value As String)
            ' Writes Text while the getter reads EditValue through CDec, so what comes back is the
            ' editor's numeric value rather than the string that was assigned.
            txtSqFeet.Text = value
        End Set
    End Property

    Property LotSize() As String
        Get
            Return txtLotSize.Text
        End Get
        Set(ByVal value As String)
            txtLotSize.Text = value
        End Set
    End Property

    Property Heating() As String
        Get
            Return txtHeating.Text
        End Get
        Set(ByVal value As String)
            txtHeating.Text = value
        End Set
    End Property

    Property Cooling() As String
        Get
            Return txtCooling.Text
        End Get
        Set(ByVal value As String)
            txtCooling.Text = value
        End Set
    End Property

    Property Foundation() As String
        Get
            Return txtFoundation.Text
        End Get
        Set(ByVal value As String)
            txtFoundation.Text = value
        End Set
    End Property

    Property Exterior() As String
        Get
            Return txtExterior.Text
        End Get
        Set(ByVal value As String)
            txtExterior.Text = value
        End Set
    End Property

    Property Garage() As String
        Get
            Return txtGarage.Text
        End Get
        Set(ByVal value As String)
            txtGarage.Text = value
        End Set
    End Property

    Property LockBoxCode() As String
        Get
            Return txtLockBox.Text
        End Get
        Set(ByVal value As String)
            txtLockBox.Text = value
        End Set
    End Property

    Property Taxes() As String
        Get
            ' EditValue is converted to String implicitly, so a numeric value comes back formatted
            ' by the current culture and an empty editor gives Nothing. TaxAssessment and
            ' Insurance behave the same way.
            Return txtTaxes.EditValue
        End Get
        Set(ByVal value As String)
            txtTaxes.EditValue = value
        End Set
    End Property

    Property TaxAssessment() As String
        Get
            Return txtTaxAssessment.EditValue
        End Get
        Set(ByVal value As String)
            txtTaxAssessment.EditValue = value
        End Set
    End Property

    Property Insurance() As String
        Get
            Return txtInsurance.EditValue
        End Get
        Set(ByVal value As String)
            txtInsurance.EditValue = value
        End Set
    End Property

    Property ListingDate() As Date
        Get
            ' The implicit conversion turns an empty editor into Date.MinValue.
            Return txtListingDate.EditValue
        End Get
        Set(ByVal value As Date)
            ' Date.MinValue stands for no date and is skipped, so the editor keeps its previous
            ' value. For example, reading a cleared editor yields MinValue, and writing that value
            ' back changes nothing.
            If Not value.Equals(Date.MinValue) Then
                txtListingDate.EditValue = value
            End If
        End Set
    End Property

    Property ListingAmount() As Decimal
        Get
            ' Implicit Decimal conversion of EditValue: an empty editor gives 0. DOM below
            ' converts to Integer the same way.
            Return txtListingPrice.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtListingPrice.EditValue = value
        End Set
    End Property

    Property MLSNumber() As String
        Get
            Return txtMLSNumber.Text
        End Get
        Set(ByVal value As String)
            txtMLSNumber.Text = value
        End Set
    End Property

    Property DOM() As Integer
        Get
            Return txtDOM.EditValue
        End Get
        Set(ByVal value As Integer)
            txtDOM.EditValue = value
        End Set
    End Property

#End Region

    ' ===============================================================================================
    ' METHODS
    ' ===============================================================================================

#Region "Methods"

    Sub Customize()
        ' Opens the runtime customization form of LayoutControl1. Call SaveLayout afterwards to
        ' keep the new arrangement under LayoutName.
        LayoutControl1.ShowCustomizationForm()
    End Sub

    Private Sub txtSqFeet_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSqFeet.EditValueChanged
        ' Relays the raw EditValue, implicitly converted to the String parameter, not the
        ' CDec-based string that the SquareFeet getter builds.
        RaiseEvent SquareFeet_Changed(txtSqFeet.EditValue)
    End Sub

    Private Sub txtBathrooms_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBathrooms.EditValueChanged
        ' The room-count events pass EditValue as String through implicit conversion. Bedrooms and
        ' total rooms follow the same pattern.
        RaiseEvent BathroomQTY_Changed(txtBathrooms.EditValue)
    End Sub

    Private Sub txtBedrooms_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBedrooms.EditValueChanged
        RaiseEvent BedroomQTY_Changed(txtBedrooms.EditValue)
    End Sub

    Private Sub txtTotalRms_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalRms.EditValueChanged
        RaiseEvent TotalRoomsQTY_Changed(txtTotalRms.EditValue)
    End Sub


    ''' <summary>
    ''' Insurance and taxes reach the host in the same String form that the Insurance and Taxes
    ''' properties return.
    ''' </summary>
    Private Sub txtInsurance_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInsurance.EditValueChanged
        RaiseEvent Insurance_Changed(txtInsurance.EditValue)
    End Sub

    Private Sub txtTaxes_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxes.EditValueChanged
        RaiseEvent Taxes_Changed(txtTaxes.EditValue)
    End Sub

#End Region

#Region "Layout"

    Sub SaveLayout()
        ' Save and restore pass the same LayoutName key and LayoutControl1, which pairs a later
        ' restore with an earlier save.
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

#End Region

#Region "Area"

    ''' <summary>
    ''' Forwards the picker's AreaEntity unchanged, giving the host the full entity rather than the
    ''' string the Area property returns.
    ''' </summary>
    Private Sub UiAreaTextButton1_Area_Changed(ByVal Area As AreaEntity) Handles UiAreaTextButton1.Area_Changed
        RaiseEvent Area_Changed(Area)
    End Sub

    ''' <summary>
    ''' Raises the event with Me rather than the editor, so the handler receives this control and
    ''' can read FMV, Equity or any other property from it. The equity button below works the same
    ''' way.
    ''' </summary>
    Private Sub txtFMV_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtFMV.ButtonClick
        RaiseEvent FMVButton_Clicked(Me)
    End Sub

    Private Sub txtEquity_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtEquity.ButtonClick
        RaiseEvent EquityButton_Clicked(Me)
    End Sub

    ''' <summary>
    ''' Uses TextChanged, not EditValueChanged, and reads the value through InteriorDoors, so the
    ''' event carries CInt(EditValue) and an empty editor sends 0.
    ''' </summary>
    Private Sub txtDoorQuantity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDoorQuantity.TextChanged
        RaiseEvent IndoorQuantity_Changed(InteriorDoors)
    End Sub

    ''' <summary>
    ''' Garage doors and windows follow the same pattern through GarageDoorQuantity and
    ''' WindowQuantity.
    ''' </summary>
    Private Sub txtGarageDoorQuantity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGarageDoorQuantity.TextChanged
        RaiseEvent GaragDoorQuantity_Changed(GarageDoorQuantity)
    End Sub

    Private Sub txtWindowQuantity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWindowQuantity.TextChanged
        RaiseEvent WindowQuantity_Changed(WindowQuantity)
    End Sub

#End Region

End Class
