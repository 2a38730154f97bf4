Imports DevExpress.XtraEditors

''' <summary>
''' Search-criteria dialog in which each property reads or writes one editor on the form, so a
''' caller can preload values before showing it and read them back after it returns OK.
''' </summary>
Public Class dlgSellerPropertySearch

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The selector controls expose their choice through SelectedText, and this property, like
    ''' City, PropertyStatus, LeadType and Status, passes that string through unchanged in both
    ''' directions.
    ''' </summary>
    Public Property PropertyType() As String
        Get
            Return txtPropertyType.SelectedText
        End Get
        Set(ByVal value As String)
            txtPropertyType.SelectedText = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other text fields, this one reads and writes the control's own Area member rather
    ''' than Text or SelectedText.
    ''' </summary>
    Public Property Area() As String
        Get
            Return txtArea.Area
        End Get
        Set(ByVal value As String)
            txtArea.Area = value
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

    Public Property County() As String
        Get
            Return txtCounty.Text
        End Get
        Set(ByVal value As String)
            txtCounty.Text = value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return txtZipCode.Text
        End Get
        Set(ByVal value As String)
            txtZipCode.Text = value
        End Set
    End Property

    ''' <summary>
    ''' EditValue is typed Object, so the getter depends on implicit conversion to Decimal and the
    ''' setter stores the boxed Decimal back into the editor.
    ''' </summary>
    Public Property Beds() As Decimal
        Get
            Return txtBeds.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtBeds.EditValue = value
        End Set
    End Property

    Public Property Baths() As Decimal
        Get
            Return txtBath.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtBath.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Square-foot bounds are whole numbers; the OK handler compares this editor with txtToSqFt and
    ''' rejects a From value above To.
    ''' </summary>
    Public Property FromSquareFeet() As Integer
        Get
            Return txtFromSqFt.EditValue
        End Get
        Set(ByVal value As Integer)
            txtFromSqFt.EditValue = value
        End Set
    End Property

    Public Property ToSquareFeet() As Integer
        Get
            Return txtToSqFt.EditValue
        End Get
        Set(ByVal value As Integer)
            txtToSqFt.EditValue = value
        End Set
    End Property

    Public Property FromFMV() As Decimal
        Get
            Return txtFromFMV.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtFromFMV.EditValue = value
        End Set
    End Property

    Public Property ToFMV() As Decimal
        Get
            Return txtToFMV.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtToFMV.EditValue = value
        End Set
    End Property

    Public Property FromSalesPrice() As Decimal
        Get
            Return txtFromFMV.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtFromFMV.EditValue = value
        End Set
    End Property

    Public Property ToSalesPrice() As Decimal
        Get
            Return txtToFMV.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtToFMV.EditValue = value
        End Set
    End Property

    Public Property PropertyStatus() As String
        Get
            Return UiStatusTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiStatusTextButton1.SelectedText = value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return txtFirstName.Text
        End Get
        Set(ByVal value As String)
            txtFirstName.Text = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return txtLastName.Text
        End Get
        Set(ByVal value As String)
            txtLastName.Text = value
        End Set
    End Property

    Public Property LeadType() As String
        Get
            Return UiLeadTypeTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiLeadTypeTextButton1.SelectedText = value
        End Set
    End Property

    Public Property Status() As String
        Get
            Return UiSellerStatusTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiSellerStatusTextButton1.SelectedText = value
        End Set
    End Property

    ''' <summary>
    ''' Checks the range pairs in order, square feet first and then FMV; on the first failure it
    ''' shows a message, flags the From editor and returns, leaving the dialog open with
    ''' DialogResult unset.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The check is skipped when the To editor is empty, so an open-ended upper bound is
        ' accepted. Example: From 2000 with To 1500 fails, while From 1500 with To 2000 passes.
        If txtToSqFt.EditValue IsNot Nothing AndAlso txtFromSqFt.EditValue > txtToSqFt.EditValue Then
            XtraMessageBox.Show(Me, "SQ Feet From cannot be greater than SQ Feet To.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtFromSqFt, "SQ Feet Error.")
            Exit Sub
        End If
        ' Once the pair passes, this removes any error icon left on the From editor by an earlier
        ' failed click.
        ErrorProvider.SetError(txtFromSqFt, "")

        ' Reached only after the square-foot pair passes, so an FMV flag from a previous click
        ' stays until this check runs again.
        If txtToFMV.EditValue IsNot Nothing AndAlso txtFromFMV.EditValue > txtToFMV.EditValue Then
            XtraMessageBox.Show(Me, "FMV From cannot be greater than FMV To.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtFromFMV, "FMV Error.")
            Exit Sub
        End If
        ErrorProvider.SetError(txtFromFMV, "")

        ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK, after
        ' which the caller reads the criteria through the properties.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Closing a modal form without setting DialogResult returns Cancel to the caller, so the
    ''' entered criteria are not used.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
