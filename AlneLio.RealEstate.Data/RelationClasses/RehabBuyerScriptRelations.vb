Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports System
Imports System.Collections.Generic


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: RehabBuyerScript. </summary>
	Public Class RehabBuyerScriptRelations
		Inherits ScriptRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates and returns all EntityRelation objects which have an PK-FK relationship between the entities: . </summary>
		Public Overrides Function [GetAllRelations]() As List(Of IEntityRelation)
			' The list from ScriptRelations is returned unchanged; only the Document relation
			' below is replaced.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: RehabBuyerScript and Document</summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' OneToOne with the script on the PK side. A script with Scriptid 5 joins the
				' Document row with Documentid 5.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Document", True)
				toReturn.AddEntityFieldPair(RehabBuyerScriptFields.Scriptid, DocumentFields.Documentid)
				' Overriding keeps the inheritance info on RehabBuyerScriptEntity rather than on
				' the base type.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RehabBuyerScriptEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Entityname and the specified entity. The IEntityRelation object contains how the relation from Entityname to a subtype of RehabBuyerScript must be established using the PredicateExpression path.</summary>
		''' <param name="subTypeEntityName">Entityname the relation has to be made with. Using Entityname, a subtype of RehabBuyerScript has to be specified. </param>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always Nothing; the base version is not consulted.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, with is a relation from Entityname to the SuperTypes they inherit from.</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, even though this class derives from ScriptRelations.
			Return Nothing
		End Function

	End Class
End Namespace
