Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses

	 ' __LLBLGENPRO_USER_CODE_REGION_START AdditionalUsingStatements
	 ' __LLBLGENPRO_USER_CODE_REGION_END

	''' <summary>
	''' Implements the relations factory for the entity: Propertycostestimate. </summary>
	Public Class PropertycostestimateRelations
		Inherits EstimateRelations 
		
#Region "Class Member Declarations"
		
#End Region
	
		''' <summary> CTor</summary>
		Public Sub New()
	
		End Sub


		''' <summary> Creates the relations collection to all other entities to which this entity has a relation.</summary>
		''' <returns>List with the relations of this entity and other entities.</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Starts from the EstimateRelations list and then appends the lead relation, so that
			' relation always comes last.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			' This relation is declared in this class rather than overridden from the base, so it
			' has to be added here.
			toReturn.Add(Me.PropertyleadEntityUsingPropertylead)
	 		Return  toReturn
		End Function

#Region "Create Relation Objects"

		''' <summary> Creates the relation Propertycostestimate m:1 Propertylead using the relation between the entities: Propertycostestimate and Propertylead. </summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertylead() As IEntityRelation
			Get
				' This property is new to this class (Overridable, not Overrides). The mapped name
				' "Propertylead_" keeps its trailing underscore.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead_", False)

				' Propertycostestimate's Propertylead field holds a Propertyleadid, and many
				' estimates can share one lead.
				relation.AddEntityFieldPair(PropertyleadFields.Propertyleadid, PropertycostestimateFields.Propertylead)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertycostestimateEntity", True)

			    Return relation
			End Get
		End Property

#End Region
	
#Region "Get Methods for sub type relations"

		''' <summary>Returns the correct relation to a subtype if the provided name is known. If not, Nothing is returned.</summary>
		''' <returns>IEntityRelation instance which represents the relation between this type and subtype.</returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function
		
		''' <summary>
		''' Always returns Nothing.
		''' </summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

#End Region

#Region "Included code"

#End Region

	End Class
End Namespace
