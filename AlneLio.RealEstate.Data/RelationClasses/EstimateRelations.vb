Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Estimate. </summary>
	Public Class EstimateRelations
		Implements IRelationFactory

		''' <summary>
		''' Estimate has no relations, so this returns a new empty list. Callers iterating it get
		''' nothing and may add to it without affecting later calls. This class implements
		''' IRelationFactory itself, so these three methods make up its whole contract.
		''' </summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation) Implements IRelationFactory.GetAllRelations

			Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)
			Return toReturn

		End Function


	#Region "Class Property Declarations"


		' __LLBLGENPRO_USER_CODE_REGION_START CustomEstimateRelations
		' __LLBLGENPRO_USER_CODE_REGION_END
	#End Region
	#Region "Inherited Relations"

		''' <summary>Returns a new IEntityRelation object, for relationship(s) with related sub-types</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity to get the relation to - if empty all relations are returned</param>
		''' <returns>Empty set if not supported</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation Implements IRelationFactory.GetSubTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, which contains the relation to the the super-type of this sub-type in the entity inheritance scheme.</summary>
		''' <returns>Null if not supported</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation Implements IRelationFactory.GetSuperTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

	#End Region
	#Region "ResultsetFields"

	#End Region

	End Class
End Namespace
