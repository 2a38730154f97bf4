' Supplies the seller report dataset's label and display names, returning Nothing for each listed
' member path and the path itself for any other member.
Imports DevExpress.Data
Partial Public Class dsSellerReport
    Implements IDataDictionary
    Public Function GetDataSourceDisplayName() As String Implements DevExpress.Data.IDataDictionary.GetDataSourceDisplayName
        Return "Seller Fields"
    End Function

    Public Function GetObjectDisplayName(ByVal dataMember As String) As String Implements DevExpress.Data.IDataDictionary.GetObjectDisplayName
        Select Case dataMember
            Case "Properties"
                Return Nothing
            Case "Propertyid"
                Return Nothing
            Case "Sellerid"
                Return Nothing
            ' Only this full dotted path matches here. The plain "Propertyid" is matched by the
            ' earlier case.
            Case "Sellers.Propertyid"
                Return Nothing

        End Select
        Return dataMember
    End Function

End Class
