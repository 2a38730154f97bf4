' Defines the one relation of the Marketing entity, a one-to-one link from its Marketingid to a
' contact's Marketing field, and returns it through GetAllRelations.
Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Marketing.<br/><br/>
	''' </summary>
	Public Class MarketingRelations
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.ContactEntityUsingMarketing)
			Return toReturn
		End Function

		Public Overridable ReadOnly Property ContactEntityUsingMarketing() As IEntityRelation
			Get
				' True makes Marketing the primary key side: the marketing row with Marketingid 6
				' matches the contact whose Marketing value is 6. A new object is built on every
				' read.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Contact", True)

				relation.AddEntityFieldPair(MarketingFields.Marketingid, ContactFields.Marketing)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing, so no sub-type relation is known.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>
		''' Returns Nothing for the super-type lookup as well.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
End Namespace
