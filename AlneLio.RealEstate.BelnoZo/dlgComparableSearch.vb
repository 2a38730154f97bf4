''' <summary>
''' A modal dialog that collects the search criteria for comparable sales. Each public property
''' reads from or writes to one editor on the form, so callers fill the form through the setters and
''' read the values back after the dialog closes. The OK handler checks the three From/To ranges in
''' a fixed order: square feet, then sales date, then sales price. The dialog returns OK only when
''' no range is reversed. If a check fails, the form stays open, shows a message and marks the From
''' field with the error provider.
''' </summary>
Public Class dlgComparableSearch

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' PropertyType and City go through SelectedText, while Zip and County use Text, so these two
    ''' give and take only the selected part of their editor's text.
    ''' </summary>
    Public Property PropertyType() As String
        Get
            Return txtPropertyType.SelectedText
        End Get
        Set(ByVal value As String)
            txtPropertyType.SelectedText = value
        End Set
    End Property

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

    Public Property Zip() As String
        Get
            Return txtZipCode.Text
        End Get
        Set(ByVal value As String)
            txtZipCode.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The numeric and date getters convert EditValue with CDec, CInt or CDate. An editor left
    ''' empty holds Nothing, which converts to that type's default value: 0 for the numbers and the
    ''' minimum Date for the dates.
    ''' </summary>
    Public Property Beds() As Decimal
        Get
            Return CDec(txtBeds.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtBeds.EditValue = value
        End Set
    End Property

    Public Property Baths() As Decimal
        Get
            Return CDec(txtBath.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtBath.EditValue = value
        End Set
    End Property

    Public Property FromSquareFeet() As Integer
        Get
            Return CInt(txtFromSqFt.EditValue)
        End Get
        Set(ByVal value As Integer)
            txtFromSqFt.EditValue = value
        End Set
    End Property

    Public Property ToSquareFeet() As Integer
        Get
            Return CInt(txtToSqFt.EditValue)
        End Get
        Set(ByVal value As Integer)
            txtToSqFt.EditValue = value
        End Set
    End Property

    Public Property FromSalesDate() As Date
        Get
            Return CDate(txtFromSalesDate.EditValue)
        End Get
        Set(ByVal value As Date)
            txtFromSalesDate.EditValue = value
        End Set
    End Property

    Public Property ToSalesDate() As Date
        Get
            Return CDate(txtToSalesDate.EditValue)
        End Get
        Set(ByVal value As Date)
            txtToSalesDate.EditValue = value
        End Set
    End Property

    Public Property FromSalesPrice() As Decimal
        Get
            Return CDec(txtFromSalesPrice.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtFromSalesPrice.EditValue = value
        End Set
    End Property

    Public Property ToSalesPrice() As Decimal
        Get
            Return CDec(txtToSalesPrice.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtToSalesPrice.EditValue = value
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

    ''' <summary>
    ''' The dialog is not accepted if any check below fails.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' This check runs only when the To editor has a value, and the comparison is late-bound on
        ' the two editor values. For example, From 2000 and To 1500 shows the message, marks the
        ' From field and exits, so DialogResult stays unset and the form remains open. The later
        ' checks do not run and their markers keep their old state.
        If txtToSqFt.EditValue IsNot Nothing AndAlso txtFromSqFt.EditValue > txtToSqFt.EditValue Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, "SQ Feet From cannot be greater than SQ Feet To.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtFromSqFt, "SQ Feet Error.")
            Exit Sub
        Else
            ' An empty string removes any error marker left on this field by an earlier failed
            ' attempt.
            ErrorProvider.SetError(txtFromSqFt, "")
        End If

        If txtToSalesDate.EditValue IsNot Nothing AndAlso txtFromSalesDate.EditValue > txtToSalesDate.EditValue Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Sales Date From cannot be greater than Sales Date To.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtFromSalesDate, "Sales Date Error.")
            Exit Sub
        Else
            ErrorProvider.SetError(txtFromSalesDate, "")
        End If

        If txtToSalesPrice.EditValue IsNot Nothing AndAlso txtFromSalesPrice.EditValue > txtToSalesPrice.EditValue Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Sales Price From cannot be greater than Sales Price To.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtFromSalesPrice, "Sales Price Error.")
            Exit Sub
        Else
            ErrorProvider.SetError(txtFromSalesPrice, "")
        End If

        ' Setting DialogResult on a modal form closes it and returns OK to the caller, who then
        ' reads the properties.
        Me.DialogResult = Windows.Forms.DialogResult.OK


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a form shown modally makes ShowDialog return Cancel.
        Me.Close()
    End Sub
End Class
