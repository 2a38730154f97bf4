' Loads one repair with its bids, notes and material lines (each line with its material) in a
' single adapter session, then fills the repair's direct material collection through the
' Repairmaterial link. Load errors are shown in a message box and not rethrown.
Imports DevExpress.XtraEditors
Imports self = AlneLio.RealEstate.Data.EntityClasses
Imports LLBL = AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
    Public Class RepairBuilder

        Public Shared Sub GetRepairData(ByVal Repair As self.RepairEntity)
            ' The three child collections are emptied first so that, after the fetch, they hold
            ' only rows loaded by this call.
            Repair.Repairbid.Clear()
            Repair.Note.Clear()
            Repair.Repairmaterial.Clear()

            Dim prefetchPath As PrefetchPath2

            prefetchPath = New PrefetchPath2(EntityType.RepairEntity)

            prefetchPath.Add(self.RepairEntity.PrefetchPathRepairbid)
            prefetchPath.Add(self.RepairEntity.PrefetchPathNote)
            prefetchPath.Add(self.RepairEntity.PrefetchPathRepairmaterial).SubPath.Add(self.RepairmaterialEntity.PrefetchPathMaterial_)

            Try
                Using adapter As New Data.Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection

                    adapter.FetchEntity(Repair, prefetchPath)
                    ' The materials reached through Repairmaterial are fetched separately from the
                    ' prefetch, using the repair's relation info to that collection.
                    adapter.FetchEntityCollection(Repair.MaterialCollectionViaRepairmaterial, Repair.GetRelationInfoMaterialCollectionViaRepairmaterial)

                    adapter.CloseConnection()
                End Using
                ' Setting IsReadOnly to False lets callers edit the material collection. This runs
                ' only if both fetches succeeded.
                Repair.MaterialCollectionViaRepairmaterial.IsReadOnly = False


            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Repair Load Error")
            End Try
        End Sub


    End Class
End Namespace
