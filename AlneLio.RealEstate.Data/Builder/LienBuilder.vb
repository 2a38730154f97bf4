' Loads lien records through LLBLGen Pro. GetLienType fetches a fresh LienEntity whose Lienid
' matches the given entity, using its own Firebird adapter. GetLien refills an existing entity
' together with its files, notes, call logs, lender, property lead and short sale forms. Both
' methods show failures in a DevExpress message box instead of throwing.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder

Imports AlneLio.RealEstate.Data.EntityClasses

Namespace Builder
Public Class LienBuilder
    Public Shared Function GetLienType(ByRef value As LienEntity) As IEntity2
        Dim adapter As AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
        Dim filterbucket As IRelationPredicateBucket

        'Fetch the Lien base table for the passed in entity, 
        Dim filter As New PredicateExpression
        filter.Add(LienFields.Lienid = value.Lienid)
        filterbucket = New RelationPredicateBucket(filter)

        adapter = New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter()
        'Setup the Connection
        Try
            adapter.ConnectionString = Database.Connection
            ' If setting the connection or the fetch fails, the error is shown and Nothing is
            ' returned, so callers must check the result.
            Return adapter.FetchNewEntity(New LienEntityFactory, filterbucket)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Retrieving Contact")
            Return Nothing
        End Try

    End Function
 
    Public Shared Sub GetLien(ByVal Lien As LienEntity)


        ' The child collections are emptied first so that, after the reload, they hold only the
        ' rows this fetch brings back.
        Lien.File.Clear()
        Lien.Note.Clear()
        Lien.Calllog.Clear()
        Lien.Shortsaleform.Clear()

        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.LienEntity)

        prefetch.Add(LienEntity.PrefetchPathFile)
        prefetch.Add(LienEntity.PrefetchPathNote)
        prefetch.Add(LienEntity.PrefetchPathCalllog)
        prefetch.Add(LienEntity.PrefetchPathLender_)
        prefetch.Add(LienEntity.PrefetchPathPropertylead_)
        prefetch.Add(LienEntity.PrefetchPathShortsaleform)

        Try
            Database.GetEntity(Lien, prefetch)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Lien Load Error")
        End Try

    End Sub


 
End Class
End Namespace
