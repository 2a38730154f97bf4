Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses


Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: LandlordBuyerScript. </summary>
	Public Class LandlordBuyerScriptRelations
		Inherits ScriptRelations
		''' <summary>
		''' Creates and returns all relations of the entity
		''' </summary>
		''' <returns> A List with implementations of the IEntityRelation interface</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Adds nothing to the list the ScriptRelations base returns.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function


#Region "Class Property Declarations"
		''' <summary>
		''' The one to one relation object LandlordBuyerScript.Scriptid - Document.Documentid. This relation is recursive
		''' </summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' One-to-one with True, because the script is on the primary-key side and
				' Document.Documentid is on the foreign-key side.
				Dim toReturn As New EntityRelation(RelationType.OneToOne, "Document", True)
				' Because this property overrides the base one, code that holds this object as
				' ScriptRelations still gets the pair keyed on LandlordBuyerScriptFields.Scriptid.
				toReturn.AddEntityFieldPair(LandlordBuyerScriptFields.Scriptid, DocumentFields.Documentid)

				' True marks LandlordBuyerScript as the entity these relations start from.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LandlordBuyerScriptEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return toReturn
			End Get
		End Property

#End Region

		''' <summary> CTor</summary>
		Public Sub New()
		End Sub

#Region "Subtype relations"

		''' <summary> Gets a sub type relation based on the entityName specified. Used by Server to traverse an entity inheritance hierarchy </summary>
		''' <param name="subTypeEntityName">Name of the sub type entity name.</param>
		''' <returns>the IEntityRelation to the sub type, or null if not found</returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Returns Nothing for any name. As an override, it replaces the ScriptRelations result
			' for this class.
			Return Nothing
		End Function

		''' <summary> Gets the super type relation, if this entity is a subtype in an inheritance structure. </summary>
		''' <returns>IEntityRelation instance or Nothing if it wasn't found</returns>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Also returns Nothing instead of the ScriptRelations result.
			Return Nothing
		End Function
#End Region

	End Class
End Namespace
