' Supplies the property report dataset's label and member display names through the DevExpress
' IDataDictionary interface. Each member named in the Select gets Nothing instead of a label, and
' every other member path is shown as its own name.
Imports DevExpress.Data
Partial Public Class dsPropertyReport
    Implements IDataDictionary
    Public Function GetDataSourceDisplayName() As String Implements DevExpress.Data.IDataDictionary.GetDataSourceDisplayName
        Return "Property Fields"
    End Function

    Public Function GetObjectDisplayName(ByVal dataMember As String) As String Implements DevExpress.Data.IDataDictionary.GetObjectDisplayName
        ' A nested member only matches as its full dotted path, such as "Comparables.Propertyid".
        Select Case dataMember
            Case "Sellers"
                Return Nothing
            Case "Comparables"
                Return Nothing
            Case "Liens"
                Return Nothing
            Case "Propertyleadid"
                Return Nothing
            Case "Comparableid"
                Return Nothing
            Case "Comparables.Comparablepropertyid"
                Return Nothing
            Case "Comparables.Propertyid"
                Return Nothing
            Case "Liens.Propertylead"
                Return Nothing
            Case "Sellers.Sellerid"
                Return Nothing
            Case "Sellers.Propertyid"
                Return Nothing

        End Select
        ' Unlisted members, including other paths under the listed tables, arrive here unchanged.
        Return dataMember
    End Function
End Class
