Public Class uiOwnerFinanceAnalyzer
    Private dlg As New dlgOwnerFinanceAnalyzer
    Property Items As New CashflowCollection


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub OpenDlg()
        ' A cancelled dialog leaves the current items unchanged.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim year As Integer = 0

            Dim maxYears As Integer = 30

            Dim fi As Double = dlg.Repairs
            Dim fg As Double = dlg.AcquisitionExpense
            Dim ii As Double = dlg.InitialInvestment
            Dim ia As Double = dlg.FMV
            Dim pp As Double = dlg.PurchasePrice
            Dim id As Double = ia - pp

            Dim l1 As Double = dlg.LoanOne
            Dim r1 As Double = dlg.InterestOne

            Dim t1 As Double = dlg.YearsOne * 12


            Dim np As Double = dlg.FinancingTerm * 12

            Dim sr As Double = dlg.SoldInterestRate
            Dim sp As Double = dlg.SoldLoanAmount

            ' Pmt wants a monthly rate and payment count, e.g. 6% over 15 years becomes 0.005 over
            ' 180 payments; the result is negative for a positive loan amount.
            Dim monthlyPayment As Double = Pmt(sr / 12, np, sp)


            Dim rr As Double    'reinvestment rate
            Dim ir As Double    'yearly cash flow: twelve payments received on the sold loan

            rr = dlg.MIRRReinvest
            ir = -monthlyPayment * 12

            Dim agi(maxYears - 1) As Double


            ' Clearing first makes each accepted dialog replace the previous years instead of
            ' adding to them.
            Items.Clear()

            For year = 1 To maxYears
                Dim cfy As New CashflowYear
                cfy.Year = year

                cfy.CashROI += ir / ii      ' / CashROI+= cashflow / total investment
                Items.Add(cfy)
            Next
        End If
    End Sub
End Class
