' Collects contractor search criteria; callers can preset and read back type, area, city and state
' through properties that pass straight to the controls, then check the dialog result.
Imports AlneLio.RealEstate.Data
Imports DevExpress.XtraEditors

Public Class dlgContractorSearch
    Inherits dlgBase


    Public Property ContractorType() As String
        Get
            Return UiContractorTypeTextButton1.SelectedText
        End Get
        Set(ByVal Value As String)
            UiContractorTypeTextButton1.SelectedText = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the area control's Area member, not its selected text like the other
    ''' pickers.
    ''' </summary>
    Public Property Area() As String
        Get
            Return UiAreaTextButton1.Area
        End Get
        Set(ByVal Value As String)
            UiAreaTextButton1.Area = Value
        End Set
    End Property
    Public Property City() As String
        Get
            Return UiCityTextButton1.SelectedText
        End Get
        Set(ByVal Value As String)
            UiCityTextButton1.SelectedText = Value
        End Set
    End Property

    Public Property State() As String
        Get
            Return txtState.Text
        End Get
        Set(ByVal Value As String)
            txtState.Text = Value
        End Set
    End Property


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On a modal form, setting this closes it and returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closed without a result, a modal dialog reports Cancel.
        Me.Close()
    End Sub

End Class
