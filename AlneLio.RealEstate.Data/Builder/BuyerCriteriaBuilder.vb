' Loads a buyer criteria record together with its child rows, and looks up the areas linked to a
' criteria. Both methods catch load failures and show them in a message box rather than throwing
' them to the caller.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class BuyerCriteriaBuilder
    ''' <summary>
    ''' The collections are cleared first so that the prefetch fills them fresh and does not add to
    ''' rows left from an earlier load.
    ''' </summary>
    Public Shared Sub GetBuyerCriteriaData(ByVal Criteria As BuyercriteriaEntity)
        ' Clear and Free entity collections
        Criteria.Note.Clear()
        Criteria.Buyerarea.Clear()

        Dim path As New PrefetchPath2(EntityType.BuyercriteriaEntity)
        path.Add(BuyercriteriaEntity.PrefetchPathBuyerarea)
        path.Add(PropertyEntity.PrefetchPathNote)

        Try
            Database.GetEntity(Criteria, path)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Criteria Load Error")
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing both for a null criteria and when the fetch fails. Callers must check for it
    ''' before using the result.
    ''' </summary>
    Public Shared Function GetBuyerCriteriaArea(ByVal Criteria As BuyercriteriaEntity) As EntityCollection(Of AreaEntity)
        If Criteria Is Nothing Then
            Return Nothing
        End If

        Dim entitiesCol As New EntityCollection(Of AreaEntity)()
        Try
            Database.GetCollection(entitiesCol, Criteria.GetRelationInfoAreaCollectionViaBuyerarea)
            Return (entitiesCol)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Area Load Error")
            Return Nothing
        End Try
    End Function
End Class
End Namespace
