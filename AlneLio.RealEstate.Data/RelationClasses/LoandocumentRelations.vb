' Defines the two relations of the Loandocument entity. One is a one-to-many link from its
' Loandocumentid to DocumentFields.Documentid, and the other is a many-to-one link to the loan
' packet it belongs to. GetAllRelations returns both, and the type hierarchy lookups report none.
Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Loandocument.<br/><br/>
	''' </summary>
	Public Class LoandocumentRelations
		''' <summary>
		''' Builds a fresh list of two new relation objects, with the document relation first.
		''' </summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.DocumentEntityUsingDocumentid)
			toReturn.Add(Me.LoanpacketEntityUsingLoanpacket)
			Return toReturn
		End Function

		Public Overridable ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Document", True)

				' A loan document with Loandocumentid 12 matches the documents whose Documentid is
				' 12. True makes Loandocument the primary key side.
				relation.AddEntityFieldPair(LoandocumentFields.Loandocumentid, DocumentFields.Documentid)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoandocumentEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property LoanpacketEntityUsingLoanpacket() As IEntityRelation
			Get
				' Mirrors LoanpacketRelations.LoandocumentEntityUsingLoanpacket: the same field
				' pair, seen from the foreign key side, so the flag is False and the type is
				' ManyToOne.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Loanpacket_", False)

				relation.AddEntityFieldPair(LoanpacketFields.Loanpacketid, LoandocumentFields.Loanpacket)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoanpacketEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoandocumentEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for any sub-type name.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>
		''' Returns Nothing, so no super-type relation is reported.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
End Namespace
