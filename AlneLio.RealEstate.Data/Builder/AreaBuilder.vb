' Loads area records through the shared Database helper. One overload finds the areas tied to a
' contact through its location links; the others refresh a given area together with its cost and
' repair estimate collections. Each load is wrapped so that a failure shows the full exception
' text in a DevExpress message box instead of propagating.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class AreaBuilder

#Region " Get Area Collection "

    ''' <summary>
    ''' Returns Nothing both for a missing contact and for a failed load, so the result alone does
    ''' not tell the caller which one happened.
    ''' </summary>
    Public Shared Function GetArea(ByVal Contact As ContactEntity) As EntityCollection(Of AreaEntity)

        If Contact Is Nothing Then Return Nothing


        Dim Areas As New EntityCollection(Of AreaEntity)

        Try


            Database.GetCollection(Areas, Contact.GetRelationInfoAreaCollectionViaContactlocations)
            Return Areas

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Area Load Error")
            Return Nothing
        End Try

    End Function

#End Region

#Region " Get Areas Entity "

    Public Shared Sub GetArea(ByVal Area As AreaEntity)

        ' Both estimate collections are emptied first so that after the prefetch they hold only
        ' what this load returns, not items left over from an earlier load.
        Area.Areacostestimate_.Clear()
        Area.Arearepairestimate_.Clear()

        Dim Prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.AreaEntity)

        Prefetch.Add(AreaEntity.PrefetchPathAreacostestimate_)
        Prefetch.Add(AreaEntity.PrefetchPathArearepairestimate_)


        Try
            Database.GetEntity(Area, Prefetch)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Area Load Error")
        End Try

    End Sub

#Region " Get Repair Estimate "

    Public Shared Sub GetAreaRepairEstimate(ByVal Area As AreaEntity)
        If Area Is Nothing Then Exit Sub

        Try
            Database.GetCollection(Area.Arearepairestimate_, Area.GetRelationInfoArearepairestimate_)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Estimate Load Error")
        End Try

    End Sub

#End Region

#Region " Get Cost Estimate "

    Public Shared Sub GetAreaCostEstimate(ByVal area As AreaEntity)
        If area Is Nothing Then Exit Sub


        Try
            Database.GetCollection(area.Areacostestimate_, area.GetRelationInfoAreacostestimate_)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Estimate Load Error")
        End Try

    End Sub

#End Region

#End Region

End Class
End Namespace
