Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Employment. </summary>
	Public Class EmploymentRelations

		''' <summary>
		''' The only relation is to the contact. The list is new on each call, so callers may extend
		''' it freely.
		''' </summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)

			Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)
			toReturn.Add(Me.ContactEntityUsingContactId)
			Return toReturn

		End Function


	#Region "Class Property Declarations"


		''' <summary>Returns a new IEntityRelation object, between EmploymentEntity and ContactEntity over the m:1 relation they have, using the relation between the fields:
		''' Employment.ContactId - Contact_.Contactid (m:1)
		''' </summary>
		''' <returns></returns>
		Public Overridable ReadOnly Property ContactEntityUsingContactId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Contact_", False)
				' Targets ContactEntity, not a subtype, so employment rows can belong to any
				' contact. DoorknockerRelations rebuilds the reverse of this link anchored on
				' Doorknocker. False in the constructor: Employment, the start entity, is the
				' foreign-key side.
				relation.AddEntityFieldPair(ContactFields.Contactid, EmploymentFields.ContactId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", True)
				Return relation
			End Get
		End Property


		' __LLBLGENPRO_USER_CODE_REGION_START CustomEmploymentRelations
		' __LLBLGENPRO_USER_CODE_REGION_END
	#End Region
	#Region "Inherited Relations"

		''' <summary>Returns a new IEntityRelation object, for relationship(s) with related sub-types</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity to get the relation to - if empty all relations are returned</param>
		''' <returns>Empty set if not supported</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, which contains the relation to the the super-type of this sub-type in the entity inheritance scheme.</summary>
		''' <returns>Null if not supported</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

	#End Region
	#Region "ResultsetFields"

	#End Region

	End Class
End Namespace
