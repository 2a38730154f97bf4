''' <summary>
''' Captions of the script fields. A caption also names the field's layout item, under which the
''' script's saved layout finds it again.
''' </summary>
Public Class Fields
    Public Const BuyerMoveInDate As String = "Move In Date"
    Public Const BuyerCompanyName As String = "Company Name"
    Public Const BuyerMincashflow As String = "Minimum Cashflow"
    Public Const BuyerPropertyQuantity As String = "Property Quantity"
End Class
