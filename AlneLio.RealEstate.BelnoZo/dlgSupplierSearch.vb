''' <summary>
''' Gathers material name, area, city and state criteria in a modal dialog. Each property passes
''' straight through to its control, so values set before ShowDialog appear in the form and values
''' read after it reflect what the user entered. Pressing OK returns DialogResult OK and closes the
''' dialog; Cancel closes it through Close, which a modal caller sees as Cancel, so the properties
''' matter only once the result is checked for OK.
''' </summary>
Public Class dlgSupplierSearch
    Public Property MaterialName() As String
        Get
            Return UiMaterialTextButton1.MaterialName
        End Get
        Set(ByVal value As String)
            UiMaterialTextButton1.MaterialName = value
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
    Public Property City() As String
        Get
            Return UiCityTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiCityTextButton1.SelectedText = value
        End Set
    End Property
    Public Property State() As String
        Get
            Return Me.txtState.Text
        End Get
        Set(ByVal value As String)
            Me.txtState.Text = value
        End Set
    End Property


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
