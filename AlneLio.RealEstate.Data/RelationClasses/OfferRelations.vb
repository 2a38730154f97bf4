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
	''' Implements the relations factory for the entity: Offer. </summary>
	Public Class OfferRelations
		Implements IRelationFactory
		
#Region "Class Member Declarations"
		
#End Region
	
		''' <summary> CTor</summary>
		Public Sub New()
	
		End Sub


		''' <summary> Creates the relations collection to all other entities to which this entity has a relation of type 1:n.</summary>
		''' <returns>List with the relations of this entity and other entities.</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation) Implements IRelationFactory.GetAllRelations
			' Offer has no relations in this factory. The method returns an empty list rather than
			' Nothing, so callers can loop over it without a null check.
			Dim toReturn As New System.Collections.Generic.List(Of IEntityRelation)	
			return toReturn
		End Function

#Region "Create Relation Objects"

#End Region
	
#Region "Get Methods for sub type relations"

		''' <summary>Returns the correct relation to a subtype if the provided name is known. If not, Nothing is returned.</summary>
		''' <returns>IEntityRelation instance which represents the relation between this type and subtype.</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation Implements IRelationFactory.GetSubTypeRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function
		
		''' <summary>
		''' Always returns Nothing. Together with GetSubTypeRelation, every hierarchy lookup through
		''' IRelationFactory on Offer yields Nothing.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation Implements IRelationFactory.GetSuperTypeRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

#End Region

#Region "Included code"

#End Region

	End Class
End Namespace
