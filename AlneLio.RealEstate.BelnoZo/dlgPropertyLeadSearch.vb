''' <summary>
''' Collects search criteria for property leads in a modal dialog. Each public property reads or
''' writes one editor control directly, with no copy held in the form, so a caller sets criteria
''' before showing the dialog and reads them back once it returns OK. Text criteria come from text
''' or selection controls, and numeric criteria come from each editor's EditValue converted to
''' Decimal or Integer. OK checks that the square-feet and FMV ranges are not inverted before the
''' dialog closes, while Cancel closes it without any checks.
''' </summary>
Public Class dlgPropertyLeadSearch

    Public Property PropertyType() As String
        Get
            Return txtPropertyType.SelectedText
        End Get
        Set(ByVal Value As String)
            txtPropertyType.SelectedText = Value
        End Set
    End Property

    Public Property Area() As String
        Get
            Return txtArea.Area
        End Get
        Set(ByVal Value As String)
            txtArea.Area = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return txtCity.SelectedText
        End Get
        Set(ByVal Value As String)
            txtCity.SelectedText = Value
        End Set
    End Property

    Public Property County() As String
        Get
            Return txtCounty.Text
        End Get
        Set(ByVal Value As String)
            txtCounty.Text = Value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return txtZipCode.Text
        End Get
        Set(ByVal Value As String)
            txtZipCode.Text = Value
        End Set
    End Property

    Public Property Beds() As Decimal
        Get
            ' EditValue is an untyped value, so it is converted to Decimal on return, and a value
            ' that cannot convert raises an error here.
            Return txtBeds.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtBeds.EditValue = Value
        End Set
    End Property

    Public Property Baths() As Decimal
        Get
            Return txtBath.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtBath.EditValue = Value
        End Set
    End Property

    Public Property FromSquareFeet() As Integer
        Get
            ' Converted to Integer on return, so a fractional value entered in the editor is
            ' rounded.
            Return txtFromSqFt.EditValue
        End Get
        Set(ByVal Value As Integer)
            txtFromSqFt.EditValue = Value
        End Set
    End Property

    Public Property ToSquareFeet() As Integer
        Get
            Return txtToSqFt.EditValue
        End Get
        Set(ByVal Value As Integer)
            txtToSqFt.EditValue = Value
        End Set
    End Property

    Public Property FromFMV() As Decimal
        Get
            Return txtFromFMV.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtFromFMV.EditValue = Value
        End Set
    End Property

    Public Property ToFMV() As Decimal
        Get
            Return txtToFMV.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtToFMV.EditValue = Value
        End Set
    End Property

    Public Property FromSalesPrice() As Decimal
        Get
            Return txtFromFMV.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtFromFMV.EditValue = Value
        End Set
    End Property

    Public Property ToSalesPrice() As Decimal
        Get
            Return txtToFMV.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtToFMV.EditValue = Value
        End Set
    End Property


    Public Property Status() As String
        Get
            Return Me.UiStatusTextButton1.SelectedText
        End Get
        Set(ByVal Value As String)
            Me.UiStatusTextButton1.SelectedText = Value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The check runs only when an upper bound is present, so an open-ended range passes. For
        ' example, From 2000 and To 1500 shows the message, flags the From field and leaves the
        ' dialog open.
        If (txtToSqFt.EditValue IsNot Nothing AndAlso txtFromSqFt.EditValue > txtToSqFt.EditValue) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, "SQ Feet From cannot be greater than SQ Feet To.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtFromSqFt, "SQ Feet Error.")
            Exit Sub
        Else
            ErrorProvider.SetError(txtFromSqFt, "")
        End If

        ' Reached only after the square-feet check passes, so an FMV error left from an earlier
        ' click stays on the field until this check runs again.
        If (txtToFMV.EditValue IsNot Nothing AndAlso txtFromFMV.EditValue > txtToFMV.EditValue) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, "FMV From cannot be greater than FMV To.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtFromFMV, "FMV Error.")
            Exit Sub
        Else
            ErrorProvider.SetError(txtFromFMV, "")
        End If

        ' Setting DialogResult on a modal form closes it and returns OK to the caller of
        ' ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a modal dialog this way returns Cancel to ShowDialog.
        Me.Close()
    End Sub
End Class
