' Exposes the input controls of a user control as typed properties, so callers can fill the form
' from a record and read it back without touching the controls directly. Text values pass straight
' through each control's Text or SelectedText, while money, counts and sizes are converted from
' each editor's EditValue when read. No state is kept beyond the controls themselves, so a getter
' returns whatever the user last typed or a setter last wrote, and nothing here validates or trims
' the values.
#Region "Namespaces"
#End Region

Public Class uiArea

#Region "Variables"


#End Region

#Region "Properties"

    ''' <summary>
    ''' String properties return the control text unchanged, so an untouched field yields whatever
    ''' the control currently shows rather than Nothing.
    ''' </summary>
    Public Property AreaName() As String
        Get
            Return txtArea.Text
        End Get
        Set(ByVal value As String)
            txtArea.Text = value
        End Set
    End Property

    Public Property City() As String
        Get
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

    Public Property AverageSalary() As Decimal
        Get
            ' CDec turns a Nothing EditValue into 0, so an empty editor reads as zero, but a
            ' DBNull or non-numeric text value makes the conversion throw an InvalidCastException.
            Return CDec(txtAverageSalary.EditValue)
        End Get
        Set(ByVal value As Decimal)
            ' Writing the Decimal boxes it into EditValue, so reading the property straight back
            ' goes through CDec on a Decimal and returns the same number.
            txtAverageSalary.EditValue = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return txtDescription.Text
        End Get
        Set(ByVal value As String)
            txtDescription.Text = value
        End Set
    End Property

    Public Property PropertyType() As String
        Get
            Return UiPropertyType1.SelectedText
        End Get
        Set(ByVal value As String)
            UiPropertyType1.SelectedText = value
        End Set
    End Property

    Public Property AveragePropertyPrice() As Decimal
        Get
            Return CDec(txtAveragePrice.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtAveragePrice.EditValue = value
        End Set
    End Property

    Public Property DaysonMarket() As Integer
        Get
            ' CInt rounds half to even, so an EditValue of 2.5 reads as 2 and 3.5 reads as 4
            ' instead of being truncated.
            Return CInt(txtDaysonmarket.EditValue)
        End Get
        Set(ByVal value As Integer)
            txtDaysonmarket.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Year is kept as a string, so any text the control accepts is passed through without a
    ''' numeric check.
    ''' </summary>
    Public Property Year() As String
        Get
            Return txtYear.Text
        End Get
        Set(ByVal value As String)
            txtYear.Text = value
        End Set
    End Property

    Public Property Bathrooms() As Decimal
        Get
            ' Bathrooms is a Decimal, so fractional counts such as 2.5 survive the round trip
            ' through EditValue.
            Return CDec(txtBathrooms.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtBathrooms.EditValue = value
        End Set
    End Property

    Public Property Bedrooms() As Decimal
        Get
            Return CDec(txtBedrooms.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtBedrooms.Text = value
        End Set
    End Property

    Public Property SquareFeet() As Decimal
        Get
            Return CDec(txtSquareFeet.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtSquareFeet.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Taxes and insurance follow the same EditValue and CDec pattern as the prices above, with an
    ''' empty editor reading as 0.
    ''' </summary>
    Public Property PropertyTaxes() As Decimal
        Get
            Return CDec(txtTaxes.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtTaxes.EditValue = value
        End Set
    End Property
    Public Property Insurance() As Decimal
        Get
            Return CDec(txtInsurance.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtInsurance.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' The five rent properties each map to their own editor and convert the same way, so a blank
    ''' rent reads as 0 rather than as missing.
    ''' </summary>
    Public Property OneRoomRent() As Decimal
        Get
            Return CDec(txtOneBedRent.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtOneBedRent.EditValue = value
        End Set
    End Property

    Public Property TwoRoomRent() As Decimal
        Get
            Return CDec(txtTwoBedRent.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtTwoBedRent.EditValue = value
        End Set
    End Property

    Public Property ThreeRoomRent() As Decimal
        Get
            Return CDec(txtThreeBedRent.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtThreeBedRent.EditValue = value
        End Set
    End Property

    Public Property FourRoomRent() As Decimal
        Get
            Return CDec(txtFourBedRent.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtFourBedRent.EditValue = value
        End Set
    End Property

    Public Property FiveRoomRent() As Decimal
        Get
            Return CDec(txtFiveBedRent.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtFiveBedRent.EditValue = value
        End Set
    End Property

#End Region

#Region "Function Implementation"


#End Region

#Region "Sub(s)"


#End Region

End Class

#Region "End Namespace"
#End Region
