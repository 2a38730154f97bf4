' Lists the relations of the Loanpacket entity. One loan packet owns many loan documents through
' its Loanpacketid, and each packet points at one buyer and one property lead. Every property
' builds a new relation on each read, and GetAllRelations collects the three in a fixed order.
Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Loanpacket.<br/><br/>
	''' </summary>
	Public Class LoanpacketRelations
		''' <summary>
		''' Returns three entries in order: documents, then buyer, then property lead. A new list is
		''' built on each call.
		''' </summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.LoandocumentEntityUsingLoanpacket)
			toReturn.Add(Me.BuyerEntityUsingBuyer)
			toReturn.Add(Me.PropertyleadEntityUsingPropertylead)
			Return toReturn
		End Function

		Public Overridable ReadOnly Property LoandocumentEntityUsingLoanpacket() As IEntityRelation
			Get
				' OneToMany with True: a loan packet with Loanpacketid 4 owns every loan document
				' whose Loanpacket field is 4. LoandocumentRelations defines the same pair from
				' the other end.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Loandocument", True)

				relation.AddEntityFieldPair(LoanpacketFields.Loanpacketid, LoandocumentFields.Loanpacket)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoanpacketEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoandocumentEntity", False)
				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property BuyerEntityUsingBuyer() As IEntityRelation
			Get
				' ManyToOne with False puts Loanpacket on the foreign key side. The buyer's
				' Buyerid therefore leads the pair, and the True inheritance flag moves to
				' LoanpacketEntity.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Buyer_", False)

				relation.AddEntityFieldPair(BuyerFields.Buyerid, LoanpacketFields.Buyer)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoanpacketEntity", True)
				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertylead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead_", False)

				' A packet with Propertylead 9 joins the property lead whose Propertyleadid is 9.
				' LienRelations builds the same kind of link for liens.
				relation.AddEntityFieldPair(PropertyleadFields.Propertyleadid, LoanpacketFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoanpacketEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for every name.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>
		''' Returns Nothing, so the packet has no super-type relation.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
End Namespace
