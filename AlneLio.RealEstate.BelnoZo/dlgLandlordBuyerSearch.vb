' Holds a dialog that gathers cash flow, monthly income, monthly payment, sales price, down
' payment, funding type and FICO values, and exposes each one as a typed property over its editor
' control. A caller can preset values through the setters, show the form modally, and read the
' properties back once the dialog returns OK. Each getter reads its editor when it is called, so
' it reflects whatever the user last entered. OK closes the form with a success result, and Cancel
' simply closes it.
Imports System.Drawing.Bitmap
Imports System.Drawing.Image
Imports System.Drawing.Imaging.PixelFormat
Imports System.Xml.XPath

Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Native
Imports System.Data.SqlClient

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.LL.HelperClasses
Imports AlneLio.RealEstate.LL.FactoryClasses
Imports AlneLio.RealEstate.LL.DatabaseSpecific
Imports AlneLio.RealEstate.LL.EntityClasses
Imports AlneLio.RealEstate.LL.CollectionClasses
Imports AlneLio.RealEstate.LL.RelationClasses

Public Class dlgLandlordBuyerSearch

    Public Property Cashflow() As Decimal
        Get
            ' Prefixing "" makes a Nothing or empty editor value compare as an empty string, so a
            ' blank field reads as 0. Otherwise the value is implicitly converted to Decimal, so
            ' "1500" gives 1500.
            If "" & txtCashflow.EditValue = "" Then Return 0
            Return txtCashflow.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtCashflow.EditValue = value
        End Set
    End Property


    Public Property MonthlyIncome() As Decimal
        Get
            If "" & txtMonthlyIncome.EditValue = "" Then Return 0
            Return txtMonthlyIncome.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtMonthlyIncome.EditValue = value
        End Set
    End Property


    Public Property MonthlyPayment() As Decimal
        Get
            If "" & txtMonthlyPayment.EditValue = "" Then Return 0
            Return txtMonthlyPayment.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtMonthlyPayment.EditValue = value
        End Set
    End Property


    Public Property SalesPrice() As Decimal
        Get
            If "" & txtSalesPrice.EditValue = "" Then Return 0
            Return txtSalesPrice.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtSalesPrice.EditValue = value
        End Set
    End Property


    Public Property DownPayment() As Decimal
        Get
            If "" & txtDownPayment.EditValue = "" Then Return 0
            Return txtDownPayment.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtDownPayment.EditValue = value
        End Set
    End Property

    Public Property FundingType() As String
        Get
            ' Reads the text of txtFundingTime, so this value goes through no numeric conversion.
            Return txtFundingTime.Text
        End Get
        Set(ByVal value As String)
            txtFundingTime.Text = value
        End Set
    End Property


    Public Property FICO() As Integer
        Get
            ' Unlike the decimal properties, this getter makes no blank check and converts the
            ' editor value straight to Integer.
            Return txtFICO.EditValue
        End Get
        Set(ByVal value As Integer)
            txtFICO.EditValue = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Assigning DialogResult on a modal form closes it, and ShowDialog then returns OK to the
        ' caller.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a modal form that has no result set makes ShowDialog return Cancel.
        Close()
    End Sub

End Class
