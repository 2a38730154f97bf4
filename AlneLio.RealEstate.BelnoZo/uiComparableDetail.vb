' A user control that shows one comparable property's listing details in editors on a layout
' control and exposes each field as a property that reads and writes the matching editor. Callers
' fill and read the form through these properties. Edits to square feet, total rooms, bedrooms,
' bathrooms, insurance, taxes and area are passed on as events carrying the new value, so a host
' can react without polling the editors. The arrangement of the layout can be changed by the user,
' then saved and restored under a fixed name through InterfaceLayout.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraReports.UI
Imports ReportWizard
Imports AlneLio.RealEstate.Data.TypedListClasses
Public Class uiComparableDetail
#Region "Data Control - Defined"

#Region "Data Control - Events"
    ''' <summary>
    ''' Each of these events passes the editor's EditValue, an Object, to a String parameter, so the
    ''' host gets the raw value converted implicitly rather than the formatted display text.
    ''' </summary>
    Public Event SquareFeet_Changed(ByVal value As String)
    Public Event BathroomQTY_Changed(ByVal value As String)
    Public Event BedroomQTY_Changed(ByVal value As String)
    Public Event TotalRoomsQTY_Changed(ByVal value As String)
    Public Event Insurance_Changed(ByVal value As String)
    Public Event Taxes_Changed(ByVal value As String)
    ''' <summary>
    ''' Unlike the other events, this one carries the area entity raised by the area button, not the
    ''' text returned by the Area property.
    ''' </summary>
    Public Event Area_Changed(ByVal value As Data.EntityClasses.AreaEntity)
#End Region

#Region "Data Control - Properties"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This is the key that both SaveLayout and RestoreLayout pass to InterfaceLayout, so the two
    ''' always refer to the same stored arrangement.
    ''' </summary>
    Const _LayoutName As String = "ComparableDetailLayout"
    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property MLSNumber() As String
        Get
            Return txtMLSNumber.Text
        End Get
        Set(ByVal value As String)
            txtMLSNumber.Text = value
        End Set
    End Property

    Public Property DOM() As Integer
        Get
            ' EditValue is converted implicitly to Integer, so a Nothing value reads as 0, and
            ' text that cannot be parsed throws at this point.
            Return txtDOM.EditValue
        End Get
        Set(ByVal value As Integer)
            txtDOM.EditValue = value
        End Set
    End Property

    Public Property PropertyType() As String
        Get
            ' Property type and style go through SelectedText on the picker controls rather than
            ' through a plain Text value.
            Return UiPropertyType1.SelectedText
        End Get
        Set(ByVal value As String)
            UiPropertyType1.SelectedText = value
        End Set
    End Property

    Public Property PropertyStyle() As String
        Get
            Return UiPropertyStyleTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiPropertyStyleTextButton1.SelectedText = value
        End Set
    End Property

    Public Property Area() As String
        Get
            Return UiAreaTextButton1.Area
        End Get
        Set(ByVal value As String)
            UiAreaTextButton1.Area = value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return txtAddress.Text
        End Get
        Set(ByVal value As String)
            txtAddress.Text = value
        End Set
    End Property

    Public Property City() As String
        Get
            ' City reads and writes SelectedText, as the pickers above do, while the other address
            ' fields use Text.
            Return txtCity.SelectedText
        End Get
        Set(ByVal value As String)
            txtCity.SelectedText = value
        End Set
    End Property

    Public Property State() As String
        Get
            Return txtState.Text
        End Get
        Set(ByVal value As String)
            txtState.Text = value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return txtZip.Text
        End Get
        Set(ByVal value As String)
            txtZip.Text = value
        End Set
    End Property

    Public Property County() As String
        Get
            Return txtCounty.Text
        End Get
        Set(ByVal value As String)
            txtCounty.Text = value
        End Set
    End Property

    Public Property Year() As String
        Get
            Return txtYear.Text
        End Get
        Set(ByVal value As String)
            txtYear.Text = value
        End Set
    End Property

    Public Property TotalRooms() As String
        Get
            Return txtTotalRms.Text
        End Get
        Set(ByVal value As String)
            txtTotalRms.Text = value
        End Set
    End Property

    Public Property Beds() As String
        Get
            Return txtBedrooms.Text
        End Get
        Set(ByVal value As String)
            txtBedrooms.Text = value
        End Set
    End Property

    Public Property Baths() As String
        Get
            Return txtBathrooms.Text
        End Get
        Set(ByVal value As String)
            txtBathrooms.Text = value
        End Set
    End Property

    Public Property SquareFeet() As String
        Get
            ' The editor's value rather than its display text ("1,200"); a cleared field reads "0".
            Return CStr(CDec(txtSqFeet.EditValue))
        End Get
        Set(ByVal value As String)
            ' The setter assigns display text while the getter reads EditValue, so the string
            ' passed in must be one the editor can turn into a number for the getter's CDec to
            ' succeed.
            txtSqFeet.Text = value
        End Set
    End Property

    Public Property LotSize() As String
        Get
            Return txtLotSize.Text
        End Get
        Set(ByVal value As String)
            txtLotSize.Text = value
        End Set
    End Property

    Public Property Heating() As String
        Get
            Return txtHeating.Text
        End Get
        Set(ByVal value As String)
            txtHeating.Text = value
        End Set
    End Property

    Public Property Cooling() As String
        Get
            Return txtCooling.Text
        End Get
        Set(ByVal value As String)
            txtCooling.Text = value
        End Set
    End Property

    Public Property Foundation() As String
        Get
            Return txtFoundation.Text
        End Get
        Set(ByVal value As String)
            txtFoundation.Text = value
        End Set
    End Property

    Public Property Exterior() As String
        Get
            Return txtExterior.Text
        End Get
        Set(ByVal value As String)
            txtExterior.Text = value
        End Set
    End Property

    Public Property Garage() As String
        Get
            Return txtGarage.Text
        End Get
        Set(ByVal value As String)
            txtGarage.Text = value
        End Set
    End Property

    Public Property Taxes() As String
        Get
            ' Taxes, TaxAssessment and Insurance exchange EditValue rather than Text, so the host
            ' gets the unformatted amount converted to String instead of the masked display.
            Return txtTaxes.EditValue
        End Get
        Set(ByVal value As String)
            txtTaxes.EditValue = value
        End Set
    End Property

    Public Property TaxAssessment() As String
        Get
            Return txtTaxAssessment.EditValue
        End Get
        Set(ByVal value As String)
            txtTaxAssessment.EditValue = value
        End Set
    End Property

    Public Property Insurance() As String
        Get
            Return txtInsurance.EditValue
        End Get
        Set(ByVal value As String)
            txtInsurance.EditValue = value
        End Set
    End Property
    Public Property ListingDate() As DateTime
        Get
            Return txtListingDate.EditValue
        End Get
        Set(ByVal value As DateTime)
            ' DateTime.MinValue serves as "no date": passing it leaves whatever the editor already
            ' holds in place, instead of displaying the year-one date.
            If Not value.Equals(DateTime.MinValue) Then
                txtListingDate.EditValue = value
            End If
        End Set
    End Property
    Public Property ListingAmount() As Decimal
        Get
            ' EditValue is converted implicitly to Decimal, so a Nothing value reads as 0.
            Return txtListingPrice.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtListingPrice.EditValue = value
        End Set
    End Property
    Public Property SoldDate() As DateTime
        Get
            Return txtSoldDate.EditValue
        End Get
        Set(ByVal value As DateTime)
            ' Same rule as ListingDate: DateTime.MinValue is skipped, so a record with no sale
            ' date does not overwrite the editor.
            If Not value.Equals(DateTime.MinValue) Then
                txtSoldDate.EditValue = value
            End If
        End Set
    End Property
    Public Property SoldPrice() As Decimal
        Get
            Return txtPriceSold.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtPriceSold.EditValue = value
        End Set
    End Property


#End Region

#Region "Data Control - Events"

#Region "Auto Data Update"

    Private Sub txtSqFeet_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSqFeet.EditValueChanged
        ' This fires on every EditValue change, including values assigned through the SquareFeet
        ' setter, so loading a record also notifies the host.
        RaiseEvent SquareFeet_Changed(txtSqFeet.EditValue)
    End Sub

    Private Sub txtBathrooms_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBathrooms.EditValueChanged
        RaiseEvent BathroomQTY_Changed(txtBathrooms.EditValue)
    End Sub

    Private Sub txtBedrooms_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBedrooms.EditValueChanged
        RaiseEvent BedroomQTY_Changed(txtBedrooms.EditValue)
    End Sub

    Private Sub txtTotalRms_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalRms.EditValueChanged
        ' The value raised here is the editor's current EditValue, so a host that also reads
        ' TotalRooms gets the display Text instead and may see different formatting.
        RaiseEvent TotalRoomsQTY_Changed(txtTotalRms.EditValue)
    End Sub

    Private Sub txtInsurance_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsurance.EditValueChanged
        ' Raised whenever the insurance editor's value changes, with the value passed through the
        ' same implicit String conversion as the other events.
        RaiseEvent Insurance_Changed(txtInsurance.EditValue)
    End Sub

    Private Sub txtTaxes_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxes.EditValueChanged
        RaiseEvent Taxes_Changed(txtTaxes.EditValue)
    End Sub

#End Region

#Region "UI - Restore / Save layout"
    Public Sub SaveLayout()
        ' The layout control is persisted under LayoutName. This control saves the user's
        ' arrangement only when this method is called.
        InterfaceLayout.SaveLayout(Me.LayoutName, Me.LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        ' This uses the same LayoutName key as SaveLayout, so it brings back the most recent
        ' arrangement saved by that method.
        InterfaceLayout.RestoreLayout(Me.LayoutName, Me.LayoutControl1)
    End Sub

    Public Sub Customize()
        ' This opens the layout control's own customization form. Any rearranging the user does
        ' there is persisted only if SaveLayout is called afterwards.
        Me.LayoutControl1.ShowCustomizationForm()
    End Sub
#End Region

    Private Sub UiAreaTextButton1_Area_Changed(ByVal Area As Data.EntityClasses.AreaEntity) Handles UiAreaTextButton1.Area_Changed
        ' The area entity is passed on unchanged, so the host receives the same object the area
        ' button raised.
        RaiseEvent Area_Changed(Area)
    End Sub

#End Region
#End Region

End Class
