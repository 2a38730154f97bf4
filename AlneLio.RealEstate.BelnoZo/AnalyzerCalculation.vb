''' <summary>
''' Holds private fields for three loan amounts with matching interest rates, a loan-type string,
''' and property figures such as fair market value, appreciation, yearly tax, recurring cost,
''' initial investment and purchase price, but no member here reads or writes them.
''' </summary>
Public Class AnalyzerCalculation
    Private LoanOne, LoanTwo, LoanThree As Double
    Private InterestOne, InterestTwo, InterestThree As Double
    Private LoanType As String


    Private FMV, Appreciation, YearlyTax, YearlyRecurring, InitialInvestment, PurchasePrice As Double


End Class
