' Edits one employment record in a dialog. The constructor copies each entity field into the
' form's controls through wrapper properties, then restores the saved control layout. OK copies
' the same properties back into the stored entity and sets the dialog result. Cancel closes
' without touching the entity. Every close, by either button, saves the layout under the same name
' it was restored from.
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class dlgEmployment
    ''' <summary>
    ''' The entity passed to the constructor. It is read once to fill the controls and written back
    ''' only when OK is clicked.
    ''' </summary>
    Dim Employment As EmploymentEntity

    ''' <summary>
    ''' Key used both to restore the layout in the constructor and to save it on closing, so the two
    ''' always refer to the same stored layout.
    ''' </summary>
    Private Const LayoutName As String = "EmploymentDetail"

    Public Sub New(ByVal value As EmploymentEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Employment = value

        Address = Employment.Address
        City = Employment.City
        State = Employment.State
        Zip = Employment.Zip
        Company = Employment.Companyname
        Years = Employment.Yearsemployed
        BeginningDate = Employment.Startdate
        EndingDate = Employment.Enddate
        Income = Employment.Monthlyincome
        Position = Employment.Position
        Phone = Employment.Phone
        Fax = Employment.Fax

        ' Runs last in the constructor, after InitializeComponent has created LayoutControl1 and
        ' the fields have been filled.
        RestoreLayout()
    End Sub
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
    Public Property Company() As String
        Get
            Return txtCompany.Text
        End Get
        Set(ByVal value As String)
            txtCompany.Text = value
        End Set
    End Property
    Public Property Years() As Decimal
        Get
            Return txtYears.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtYears.EditValue = value
        End Set
    End Property
    Public Property BeginningDate() As Date
        Get
            Return txtBeginningDate.EditValue
        End Get
        Set(ByVal value As Date)
            ' A start date equal to Date.MinValue is treated as no date, so the editor keeps its
            ' current value instead of showing the minimum date.
            If Not value.Equals(Date.MinValue) Then
                txtBeginningDate.EditValue = value
            End If
        End Set
    End Property
    Public Property EndingDate() As Date
        Get
            Return txtEndingDate.EditValue
        End Get
        Set(ByVal value As Date)
            ' Same rule as the start date: Date.MinValue leaves the ending-date editor as it was.
            If Not value.Equals(Date.MinValue) Then
                txtEndingDate.EditValue = value
            End If
        End Set
    End Property
    Public Property Income() As Decimal
        Get
            Return txtMonthlyIncome.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtMonthlyIncome.EditValue = value
        End Set
    End Property
    Public Property Position() As String
        Get
            Return txtPosition.Text
        End Get
        Set(ByVal value As String)
            txtPosition.Text = value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return txtPhone.Text
        End Get
        Set(ByVal value As String)
            txtPhone.Text = value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return txtFax.Text
        End Get
        Set(ByVal value As String)
            txtFax.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Copies every property back into the entity, mirroring the fields the constructor read.
    ''' Setting DialogResult to OK then closes a modal dialog and tells the caller to keep the
    ''' changes.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Employment.Address = Address
        Employment.City = City
        Employment.State = State
        Employment.Zip = Zip
        Employment.Companyname = Company
        Employment.Yearsemployed = Years
        Employment.Startdate = BeginningDate
        Employment.Enddate = EndingDate
        Employment.Monthlyincome = Income
        Employment.Position = Position
        Employment.Phone = Phone
        Employment.Fax = Fax

        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Closing here leaves the entity exactly as it was passed in.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the layout control's customization window. Whatever the user rearranges there is
    ''' persisted by SaveLayout when the form closes.
    ''' </summary>
    Private Sub btnCustomization_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomization.Click
        LayoutControl1.ShowCustomizationForm()
    End Sub

    Public Overloads Sub SaveLayout()
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub
    Public Overloads Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

    ''' <summary>
    ''' Runs on every close, whether by OK, Cancel or the window's close box, so layout changes are
    ''' kept even when the edits are discarded.
    ''' </summary>
    Private Sub dlgEmployment_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveLayout()
    End Sub
End Class
