''' <summary>
''' A dialog that holds four comparable-sale figures in editor controls, so a caller can set them
''' before showing it and read them back afterwards.
''' </summary>
Public Class dlgComparableCalc

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Property FMV() As Decimal
        Get
            ' The control's value is converted to Decimal implicitly on return, and a Nothing
            ' value gives 0.
            Return txtFMV.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtFMV.EditValue = Value
        End Set
    End Property

    ''' <summary>
    ''' This property and AverageSqFeet pass values through as strings, so no numeric conversion
    ''' happens for them.
    ''' </summary>
    Property DOM() As String
        Get
            Return txtDOM.EditValue
        End Get
        Set(ByVal Value As String)
            txtDOM.EditValue = Value
        End Set
    End Property

    Property AverageSqFeet() As String
        Get
            Return txtSqFeet.EditValue
        End Get
        Set(ByVal Value As String)
            txtSqFeet.EditValue = Value
        End Set
    End Property

    Property PricePerSqFeet() As Decimal
        Get
            Return txtPriceSq.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtPriceSq.EditValue = Value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Closing is all this handler does; it sets no DialogResult.
        Me.Close()
    End Sub
End Class
