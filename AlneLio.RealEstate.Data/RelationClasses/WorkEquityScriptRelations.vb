Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: WorkEquityScript. </summary>
	Public Class WorkEquityScriptRelations
		Inherits ScriptRelations

	    Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
	        ' Adds no relations of its own beyond those of Script.
	        Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()

			Return toReturn
		End Function


		''' <summary>Returns a new IEntityRelation object, between WorkEquityScriptEntity and DocumentEntity over the 1:1 relation they have, using the relation between the fields: WorkEquityScript.Scriptid - Document.Documentid</summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Document", True)
				' This one-to-one relation runs over shared keys: a script's Scriptid equals its
				' document's Documentid, with the script as the primary-key side.
				relation.AddEntityFieldPair(WorkEquityScriptFields.Scriptid, DocumentFields.Documentid)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WorkEquityScriptEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property


		''' <summary>NotSupported</summary>
		Public Overrides Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function
		''' <summary>NotSupported.</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class
End Namespace
