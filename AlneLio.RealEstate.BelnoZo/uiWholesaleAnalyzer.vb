' Shows a wholesale-deal dialog and, when it is accepted with OK, rebuilds the public Items
' collection from its values. It adds one CashflowYear entry per day on market, each with the same
' return: wholesale profit over the investment.
Imports AlneLio.RealEstate.Data

Public Class uiWholesaleAnalyzer
    Dim dlgWholesale As New dlgWholesalerAnalyzer
    Public Items As New CashflowCollection
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub OpenDlg()
        Dim i As Integer = 0
        If dlgWholesale.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim DaysonMarket As Integer = dlgWholesale.DaysonMarket
            Dim WholesaleProfit As Double = dlgWholesale.WholesalingProfit
            Dim Repairs As Double = dlgWholesale.Repairs
            Dim AcquisitionExpense As Double = dlgWholesale.AcquisitionExpense
            Dim InitialInvestment As Double = dlgWholesale.InitialInvestment
            Dim FMV As Double = dlgWholesale.FMV
            Dim PurchasePrice As Double = dlgWholesale.PurchasePrice
            Dim Profit As Double = FMV - PurchasePrice
            Dim CashFlows(2) As Double
            Dim Cashflowyear As CashflowYear
            Items.Clear()

            ' Zero days on market falls back to 30, so the loop still adds 30 entries.
            If DaysonMarket = 0 Then
                DaysonMarket = 30
            End If

            ' The investment becomes a negative outflow, and zero becomes -10, so the divisor
            ' below is never zero.
            If InitialInvestment = 0 Then
                InitialInvestment = -10
            Else
                InitialInvestment = InitialInvestment * -1
            End If
            CashFlows(0) = InitialInvestment
            CashFlows(1) = WholesaleProfit
            For i = 1 To DaysonMarket
                Cashflowyear = New CashflowYear
                Cashflowyear.Year = i
                ' Negating the negative investment restores its size, so a profit of 5000 on 20000
                ' gives 0.25 for every entry.
                Cashflowyear.CashROI = Cashflowyear.CashROI + (WholesaleProfit / -InitialInvestment)
                Items.Add(Cashflowyear)
            Next

        End If
    End Sub
End Class
