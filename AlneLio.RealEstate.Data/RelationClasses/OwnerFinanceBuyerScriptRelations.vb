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
	''' Implements the relations factory for the entity: OwnerFinanceBuyerScript. </summary>
	Public Class OwnerFinanceBuyerScriptRelations
		Inherits ScriptRelations 
		
#Region "Class Member Declarations"
		
#End Region
	
		''' <summary> CTor</summary>
		Public Sub New()
	
		End Sub


		''' <summary> Creates the relations collection to all other entities to which this entity has a relation.</summary>
		''' <returns>List with the relations of this entity and other entities.</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Returns the ScriptRelations list unchanged. The Document override below appears in
			' it only if the base reads that overridable property.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
	 		Return  toReturn
		End Function

#Region "Create Relation Objects"

		''' <summary> Creates the relation OwnerFinanceBuyerScript 1:1 Document using the relation between the entities: OwnerFinanceBuyerScript and Document. </summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' True because OwnerFinanceBuyerScript holds the primary key of this 1:1 pair.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Document", True)

				' The related Document is the one whose Documentid equals this script's Scriptid,
				' for example both 20.
				relation.AddEntityFieldPair(OwnerFinanceBuyerScriptFields.Scriptid, DocumentFields.Documentid)

				' True marks this factory's own entity and False marks the Document end.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("OwnerFinanceBuyerScriptEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)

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
		''' Always returns Nothing for OwnerFinanceBuyerScript.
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
