Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
Partial Public Class RepairEntity
    Inherits CommonEntityBase

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entities of type 'File'</summary>
		Public Overridable Function GetRelationInfoFile() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' Filters on the FK back to this repair. A new entity already has a GUID here, so the
			' filter is never built from an unset key.
			bucket.PredicateExpression.Add(FileFields.Repair = Repairid)
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entities of type 'Note'</summary>
		Public Overridable Function GetRelationInfoNote() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(NoteFields.Repair = Repairid)
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entities of type 'Repairbid'</summary>
		Public Overridable Function GetRelationInfoRepairbid() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(RepairbidFields.Repair = Repairid)
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entities of type 'Repairmaterial'</summary>
		Public Overridable Function GetRelationInfoRepairmaterial() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(RepairmaterialFields.Repair = Repairid)
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entity of type 'Property'</summary>
		Public Overridable Function GetRelationInfoProperty() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' Matches the property by its id against this repair's Propertylead FK value.
			bucket.PredicateExpression.Add(PropertyFields.Propertyid = Propertylead)
			Return bucket
		End Function

	#Region "Code concerning CollectionViaXX properties"

	#Region "Collection Via RepairbidEntity - ContactEntity"
		Public Overridable Function GetRelationInfoContactCollectionViaRepairbid() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()

			' The "__RepairEntity__" and "Repairbid_" aliases must match those used by
			' PrefetchPathContactCollectionViaRepairbid. The predicate filters on this repair's
			' own key through the join.
			bucket.Relations.Add(Relations.RepairbidEntityUsingRepair, "__RepairEntity__", "Repairbid_", JoinHint.None)
			bucket.Relations.Add(RepairbidEntity.Relations.ContactEntityUsingContact, "Repairbid_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairFields.Repairid, Nothing, ComparisonOperator.Equal, Me.Repairid, "__RepairEntity__"))

			Return bucket
		End Function
	#End Region

	#Region "Collection Via NoteEntity - LienEntity"
		Public Overridable Function GetRelationInfoLienCollectionViaNote() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()

			' The "Note_" alias must match the one used by PrefetchPathLienCollectionViaNote. The
			' predicate filters on this repair's own key.
			bucket.Relations.Add(Relations.NoteEntityUsingRepair, "__RepairEntity__", "Note_", JoinHint.None)
			bucket.Relations.Add(NoteEntity.Relations.LienEntityUsingLien, "Note_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairFields.Repairid, Nothing, ComparisonOperator.Equal, Me.Repairid, "__RepairEntity__"))

			Return bucket
		End Function
	#End Region

	#Region "Collection Via RepairmaterialEntity - MaterialEntity"
		Public Overridable Function GetRelationInfoMaterialCollectionViaRepairmaterial() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()

			' The "Repairmaterial_" alias must match the one used by
			' PrefetchPathMaterialCollectionViaRepairmaterial. The predicate filters on this
			' repair's own key.
			bucket.Relations.Add(Relations.RepairmaterialEntityUsingRepair, "__RepairEntity__", "Repairmaterial_", JoinHint.None)
			bucket.Relations.Add(RepairmaterialEntity.Relations.MaterialEntityUsingMaterial, "Repairmaterial_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairFields.Repairid, Nothing, ComparisonOperator.Equal, Me.Repairid, "__RepairEntity__"))

			Return bucket
		End Function
	#End Region

	''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entity of type 'Contractor'</summary>
	Public Overridable Function GetRelationInfoContractor_() As IRelationPredicateBucket
		Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()

		' Matches the contractor by its id against this repair's Contractor FK value.
		bucket.PredicateExpression.Add(ContractorFields.Contractorid = Contractor)
		Return bucket
	End Function
#End Region

End Class
End Namespace
