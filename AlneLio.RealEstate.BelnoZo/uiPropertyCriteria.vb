''' <summary>
''' Holds a buyer's property criteria and exposes each one as a string property that reads or writes
''' a child control directly, so the control itself is the only copy of each value. The user can
''' rearrange LayoutControl1 through Customize. SaveLayout then stores that arrangement and
''' RestoreLayout reloads it, both passing the same fixed name to InterfaceLayout.
''' </summary>
Public Class uiPropertyCriteria
    ''' <summary>
    ''' Key under which this control's layout is saved and restored; changing it means RestoreLayout
    ''' asks for a different name than earlier saves used.
    ''' </summary>
    Private Const _LayoutName As String = "BuyerCriteriaDetailLayout"

    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    ''' <summary>
    ''' InitializeComponent creates the child controls that every property below reads and writes,
    ''' so it must run before any property is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Type and style go through the picker's SelectedText rather than Text; no check is made here
    ''' that the given string is one of its options.
    ''' </summary>
    Public Property PropertyType() As String
        Get
            Return UiPropertyTypeTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiPropertyTypeTextButton1.SelectedText = value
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

    ''' <summary>
    ''' Year, rooms, square feet and lot size are free text, so callers must parse them and handle
    ''' empty or non-numeric values.
    ''' </summary>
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
            Return txtTotalRooms.Text
        End Get
        Set(ByVal value As String)
            txtTotalRooms.Text = value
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
            Return txtSqFeet.Text
        End Get
        Set(ByVal value As String)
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

    ''' <summary>
    ''' Call SaveLayout afterwards to store the edited arrangement under LayoutName.
    ''' </summary>
    Public Sub Customize()
        LayoutControl1.ShowCustomizationForm()
    End Sub

    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(Me.LayoutName, LayoutControl1)
    End Sub

    ''' <summary>
    ''' Reloads whatever arrangement was stored under LayoutName.
    ''' </summary>
    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(Me.LayoutName, LayoutControl1)
    End Sub
End Class
