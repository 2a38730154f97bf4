''' <summary>
''' Stores one year's figures from a property cash-flow analysis as plain values. Every public
''' property reads and writes its private backing field directly, with no calculation or validation,
''' so callers fill an instance in and read it back. The constructor gives each instance a freshly
''' generated Guid. Numeric fields stay at their default of zero until assigned, so a value that was
''' never set reads as 0 rather than as missing.
''' </summary>
Public Class CashflowYear

    ''' <summary>
    ''' Backing field for CashflowID, filled by the constructor; the public setter can still replace
    ''' it, so the identifier is not fixed for the object's lifetime.
    ''' </summary>
    Private _CashFlowID As Guid
    Private _Year As Integer
    Private _Equity As Double

    Private _Rent As Double
    ''' <summary>
    ''' Exposed through YearlyInterest rather than a property named Interest.
    ''' </summary>
    Private _Interest As Double
    Private _NetROI As Double
    Private _CashROI As Double
    Private _TotalROI As Double
    ''' <summary>
    ''' Exposed through YearlyTaxes rather than a property named Taxes.
    ''' </summary>
    Private _Taxes As Double
    Private _FMV As Double
    Private _Depreciation As Double
    Private _ImprovementDepreciation As Double
    Private _LoanToValue As Double
    Private _Cashflow As Double
    Private _NetOperatingIncome As Double
    Private _CapRatio As Double
    Private _GrossRentMultiplier As Double
    Private _NetPresentValue As Double

    Private _OperatingRatio As Double
    Private _BreakEvenRatio As Double
    ''' <summary>
    ''' IRR and MIRR are only stored here; nothing in this class computes them, so whatever rate
    ''' scale the caller supplies is kept unchanged.
    ''' </summary>
    Private _IRR As Double
    Private _MIRR As Double


    Public Sub New()
        ' Assigns through the property; its setter writes _CashFlowID directly, so this has the
        ' same effect as setting the field.
        CashflowID = Guid.NewGuid
    End Sub


    Public Property MIRR() As Double
        Get
            Return _MIRR
        End Get
        Set(ByVal value As Double)
            _MIRR = value

        End Set
    End Property

    Public Property IRR() As Double
        Get
            Return _IRR
        End Get
        Set(ByVal value As Double)

            _IRR = value
        End Set
    End Property

    Public Property BreakEvenRatio() As Double
        Get
            Return _BreakEvenRatio
        End Get
        Set(ByVal value As Double)
            _BreakEvenRatio = value
        End Set
    End Property

    Public Property OperatingRatio() As Double
        Get
            Return _OperatingRatio
        End Get
        Set(ByVal value As Double)
            _OperatingRatio = value
        End Set
    End Property

    Public Property NetPresentValue() As Double
        Get
            Return _NetPresentValue
        End Get
        Set(ByVal value As Double)
            _NetPresentValue = value
        End Set
    End Property

    Public Property GrossRentMultiplier() As Double
        Get
            Return _GrossRentMultiplier
        End Get
        Set(ByVal value As Double)
        End Set
    End Property


    Public Property CashflowID() As Guid
        Get
            Return _CashFlowID
        End Get
        Set(ByVal value As Guid)
            _CashFlowID = value
        End Set
    End Property

    ''' <summary>
    ''' No range check is made, so zero, negative, or duplicate years across instances are all
    ''' accepted.
    ''' </summary>
    Public Property Year() As Integer
        Get
            Return _Year
        End Get
        Set(ByVal value As Integer)
            _Year = value
        End Set
    End Property

    Public Property Equity() As Double
        Get
            Return _Equity
        End Get
        Set(ByVal value As Double)
            _Equity = value
        End Set
    End Property

    Public Property Rent() As Double
        Get
            Return _Rent
        End Get
        Set(ByVal value As Double)
            _Rent = value
        End Set
    End Property

    Public Property YearlyInterest() As Double
        Get
            Return _Interest
        End Get
        Set(ByVal value As Double)
            _Interest = value
        End Set
    End Property

    Public Property NetROI() As Double
        Get
            Return _NetROI
        End Get
        Set(ByVal value As Double)
            _NetROI = value
        End Set
    End Property

    Public Property CashROI() As Double
        Get
            Return _CashROI
        End Get
        Set(ByVal value As Double)
            _CashROI = value
        End Set
    End Property

    Public Property TotalROI() As Double
        Get
            Return _TotalROI
        End Get
        Set(ByVal value As Double)
            _TotalROI = value
        End Set
    End Property

    Public Property YearlyTaxes() As Double
        Get
            Return _Taxes
        End Get
        Set(ByVal value As Double)
            _Taxes = value
        End Set
    End Property

    Public Property NetOperatingIncome() As Double
        Get
            Return _NetOperatingIncome
        End Get
        Set(ByVal value As Double)
            _NetOperatingIncome = value
        End Set
    End Property

    ''' <summary>
    ''' CapRatio is not derived from NetOperatingIncome or FMV, so changing either of those leaves
    ''' it stale until a caller sets it again.
    ''' </summary>
    Public Property CapRatio() As Double
        Get
            Return _CapRatio
        End Get
        Set(ByVal value As Double)
            _CapRatio = value
        End Set
    End Property


    Public Property FMV() As Double
        Get
            Return _FMV
        End Get
        Set(ByVal value As Double)
            _FMV = value
        End Set
    End Property

    Public Property Depreciation() As Double
        Get
            Return _Depreciation
        End Get
        Set(ByVal value As Double)
            _Depreciation = value
        End Set
    End Property

    Public Property ImprovementDepreciation() As Double
        Get
            Return _ImprovementDepreciation
        End Get
        Set(ByVal value As Double)
            _ImprovementDepreciation = value
        End Set
    End Property

    ''' <summary>
    ''' LoanToValue is stored independently of FMV, so a new market value does not update this
    ''' ratio.
    ''' </summary>
    Public Property LoanToValue() As Double
        Get
            Return _LoanToValue
        End Get
        Set(ByVal value As Double)
            _LoanToValue = value
        End Set
    End Property

    ''' <summary>
    ''' Cashflow is not recomputed from Rent, YearlyInterest or YearlyTaxes; callers must set it
    ''' themselves to keep it consistent with those values.
    ''' </summary>
    Public Property Cashflow() As Double
        Get
            Return _Cashflow
        End Get
        Set(ByVal value As Double)
            _Cashflow = value
        End Set
    End Property



End Class
