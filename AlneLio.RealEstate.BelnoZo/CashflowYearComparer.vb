Imports System.ComponentModel

''' <summary>
''' Compares two CashflowYear entries by the value of one property, for CashflowCollection's
''' column sort. Descending reverses the order.
''' </summary>
Public Class CashflowYearComparer
    Implements IComparer

    Private m_SortProperty As PropertyDescriptor
    Private m_SortDirection As ListSortDirection

    Public Sub New(ByVal SortProperty As PropertyDescriptor, ByVal SortDirection As ListSortDirection)
        m_SortProperty = SortProperty
        m_SortDirection = SortDirection
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' The figures are Integer, Double or Guid values, all IComparable.
        Dim result As Integer = Comparer.Default.Compare(m_SortProperty.GetValue(x), m_SortProperty.GetValue(y))
        If m_SortDirection = ListSortDirection.Descending Then result = -result
        Return result
    End Function

End Class
