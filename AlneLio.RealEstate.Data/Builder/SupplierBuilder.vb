' Loads supplier and material data from a Firebird database through LLBLGen Pro adapters, using
' the connection string in Database.Connection. FilterCollection turns optional search criteria
' into a predicate bucket and fetches the matching suppliers. It adds joins only for the criteria
' that need them. GetSupplierData and GetMaterialData follow one pattern: empty the entity's
' related collections, refetch the entity with a prefetch path, then load its many-to-many
' collections. Failures in those two are shown in a message box rather than thrown.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraEditors

Namespace Builder
    Public Class SupplierBuilder


        Public Shared Function FilterCollection(ByVal MaterialName As String, ByVal Area As String, ByVal City As String, ByVal State As String) As EntityCollection(Of SupplierEntity)
            ' VB compares Nothing equal to "", so null and empty criteria both count as unset;
            ' when all four are unset an empty collection is returned without querying.
            If Area <> "" Or City <> "" Or State <> "" Or MaterialName <> "" Then
                Dim filter As New PredicateExpression
                ' The bucket holds the filter object, so predicates added to the filter below
                ' become part of the bucket's where clause, joined with AND.
                Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket(filter)
                Dim supps As EntityCollection(Of SupplierEntity)

                If Area <> "" Then
                    ' Area is stored on contact locations, so that join is needed; City and State
                    ' are supplier fields and need none.
                    bucket.Relations.Add(SupplierEntity.Relations.ContactlocationsEntityUsingContact)
                    filter.Add(New FieldCompareValuePredicate(ContactlocationsFields.Area, Nothing, ComparisonOperator.Equal, Area))
                End If
                If MaterialName <> "" Then
                    bucket.Relations.Add(SupplierEntity.Relations.SuppliermaterialEntityUsingSupplier)
                    bucket.Relations.Add(SuppliermaterialEntity.Relations.MaterialEntityUsingMaterial)

                    ' MaterialName is used unchanged as the LIKE pattern, so any wildcards must
                    ' come from the caller; without them it matches the whole name exactly.
                    filter.Add(New FieldLikePredicate(MaterialFields.Name, Nothing, MaterialName))
                End If
                If City <> "" Then
                    filter.Add(New FieldCompareValuePredicate(SupplierFields.City, Nothing, ComparisonOperator.Equal, City))
                End If
                If State <> "" Then
                    filter.Add(New FieldCompareValuePredicate(SupplierFields.State, Nothing, ComparisonOperator.Equal, State))
                End If

                supps = New EntityCollection(Of SupplierEntity)
                Database.GetCollection(supps, bucket)

                bucket = Nothing
                filter = Nothing

                Return supps
            Else
                Dim suppcoll = New EntityCollection(Of SupplierEntity)
                Return suppcoll
            End If

        End Function


        Public Shared Sub GetSupplierData(ByVal Supplier As SupplierEntity)

            'this subroutine will get all the related references
            'associated with a supplier

            Supplier.File.Clear()
            ' The collections are emptied first so the fetch below replaces what the entity
            ' already holds rather than adding to it.
            Supplier.Note.Clear()
            Supplier.Contactlocations.Clear()
            Supplier.Suppliermaterial.Clear()
            Supplier.Contactreminder.Clear()

            ' The path is rooted at the contact entity type and mixes contact-level paths with the
            ' supplier-to-material path.
            Dim PrefetchOpportunity As New PrefetchPath2(EntityType.ContactEntity)
            PrefetchOpportunity.Add(ContactEntity.PrefetchPathFile)
            PrefetchOpportunity.Add(ContactEntity.PrefetchPathNote)
            PrefetchOpportunity.Add(ContactEntity.PrefetchPathContactlocations)
            PrefetchOpportunity.Add(ContactEntity.PrefetchPathContactreminder)
            ' The sub path also loads the material behind each supplier-material row.
            PrefetchOpportunity.Add(SupplierEntity.PrefetchPathSuppliermaterial).SubPath.Add(SuppliermaterialEntity.PrefetchPathMaterial_)

            Try
                Using adapter As New Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection
                    adapter.FetchEntity(Supplier, PrefetchOpportunity)

                    ' The many-to-many collections are not part of the prefetch path, so each is
                    ' fetched separately using the supplier's relation info.
                    adapter.FetchEntityCollection(Supplier.AreaCollectionViaContactlocations, Supplier.GetRelationInfoAreaCollectionViaContactlocations)
                    adapter.FetchEntityCollection(Supplier.ReminderCollectionViaContactreminder, Supplier.GetRelationInfoReminderCollectionViaContactreminder)
                    adapter.FetchEntityCollection(Supplier.MaterialCollectionViaSuppliermaterial, Supplier.GetRelationInfoMaterialCollectionViaSuppliermaterial)

                    adapter.CloseConnection()
                End Using

            Catch ex As Exception
                ' The error is only displayed, so the supplier may be left partly loaded.
                XtraMessageBox.Show(ex.ToString(), "Supplier Load Error")
            End Try
        End Sub
    End Class

    Public Class MaterialBuilder
        ''' <summary>
        ''' Refetches a material with its pictures and supplier links, including each link's
        ''' supplier, then loads its supplier many-to-many collection.
        ''' </summary>
        Public Shared Sub GetMaterialData(ByVal Material As MaterialEntity)

            'this subroutine will get all the related references
            'associated with a material

            Material.Materialpicture.Clear()
            Material.Suppliermaterial.Clear()

            Dim PrefetchOpportunity As New PrefetchPath2(EntityType.MaterialEntity)
            PrefetchOpportunity.Add(MaterialEntity.PrefetchPathMaterialpicture)
            PrefetchOpportunity.Add(MaterialEntity.PrefetchPathSuppliermaterial).SubPath.Add(SuppliermaterialEntity.PrefetchPathSupplier_)

            Try
                Using adapter As New Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection
                    adapter.FetchEntity(Material, PrefetchOpportunity)
                    adapter.FetchEntityCollection(Material.SupplierCollectionViaSuppliermaterial, Material.GetRelationInfoSupplierCollectionViaSuppliermaterial)

                    adapter.CloseConnection()
                End Using

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString(), "Material Load Error")
            End Try
        End Sub
    End Class

End Namespace
