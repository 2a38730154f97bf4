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
	''' Implements the relations factory for the entity: NoteBuyerScript. </summary>
	Public Class NoteBuyerScriptRelations
		Inherits ScriptRelations 
		
#Region "Class Member Declarations"
		
#End Region
	
		''' <summary> CTor</summary>
		Public Sub New()
	
		End Sub


		''' <summary> Creates the relations collection to all other entities to which this entity has a relation.</summary>
		''' <returns>List with the relations of this entity and other entities.</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Adds nothing of its own; the list is whatever ScriptRelations returns. The override
			' below changes that list only if the base builds it through the overridable property.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
	 		Return  toReturn
		End Function

#Region "Create Relation Objects"

		''' <summary> Creates the relation NoteBuyerScript 1:1 Document using the relation between the entities: NoteBuyerScript and Document. </summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' This is a 1:1 link with Document. True because NoteBuyerScript holds the primary
				' key of the pair.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Document", True)

				' Scriptid is the key side and Documentid the foreign side. The related Document
				' is the one whose Documentid equals the script's Scriptid, for example both 12.
				relation.AddEntityFieldPair(NoteBuyerScriptFields.Scriptid, DocumentFields.Documentid)

				' True marks this factory's own entity and False marks the Document end.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteBuyerScriptEntity", True)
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
		''' Always returns Nothing for NoteBuyerScript.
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
