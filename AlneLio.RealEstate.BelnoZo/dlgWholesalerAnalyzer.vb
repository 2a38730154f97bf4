''' <summary>
''' Exposes seven deal figures (fair market value, initial investment, acquisition expense, repairs,
''' wholesaling profit, purchase price and days on market) as typed properties over editor controls.
''' Each property keeps no field of its own and reads or writes its editor's EditValue directly, so
''' the editors hold all state and a caller can set values before showing the form and read them
''' afterwards.
''' </summary>
Public Class dlgWholesalerAnalyzer

    ''' <summary>
    ''' Reading converts EditValue to Double implicitly, so the editor must hold a value convertible
    ''' to a number.
    ''' </summary>
    Public Property FMV() As Double
        Get
            Return txtFMV.EditValue
        End Get
        Set(ByVal value As Double)
            txtFMV.EditValue = value
        End Set
    End Property

    Public Property InitialInvestment() As Double
        Get
            Return txtInitialInvestment.EditValue
        End Get
        Set(ByVal value As Double)
            txtInitialInvestment.EditValue = value
        End Set
    End Property

    Public Property AcquisitionExpense() As Double
        Get
            Return txtAcquisitionExpense.EditValue
        End Get
        Set(ByVal value As Double)
            txtAcquisitionExpense.EditValue = value
        End Set
    End Property

    Public Property Repairs() As Double
        Get
            Return txtRepairs.EditValue
        End Get
        Set(ByVal value As Double)
            txtRepairs.EditValue = value
        End Set
    End Property

    Public Property WholesalingProfit() As Double
        Get
            Return txtWholesalingProfit.EditValue
        End Get
        Set(ByVal value As Double)
            txtWholesalingProfit.EditValue = value
        End Set
    End Property

    Public Property PurchasePrice() As Double
        Get
            Return txtPurchasePrice.EditValue
        End Get
        Set(ByVal value As Double)
            txtPurchasePrice.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Converted to Integer on read, so a fractional editor value is rounded.
    ''' </summary>
    Public Property DaysonMarket() As Integer
        Get
            Return txtDaysonMarket.EditValue
        End Get
        Set(ByVal value As Integer)
            txtDaysonMarket.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Both buttons only close the form; neither sets a result.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


End Class
