Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Buyeroffer. </summary>
	Public Class BuyerofferRelations
		Inherits OfferRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
	
		''' <summary>Gets all relations of the BuyerofferEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Inherited relations from OfferRelations come first. This subtype's two m:1 links are
			' appended after them, so callers see the base entries before these.
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations()
			toReturn.Add(Me.ContactEntityUsingContact)
			toReturn.Add(Me.PropertyleadEntityUsingPropertylead)
			Return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between BuyerofferEntity and ContactEntity over the m:1 relation they have, using the relation between the fields: Buyeroffer.Contact - Contact.Contactid</summary>
		Public Overridable ReadOnly Property ContactEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This is many-to-one with Buyeroffer on the foreign key side, so the last
				' argument is False. The mapped name is the Buyeroffer field that holds the
				' related contact.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Contact_", False)
				' The primary key field comes first and the foreign key field second.
				' Contact.Contactid is the value that Buyeroffer.Contact points to.
				relation.AddEntityFieldPair(ContactFields.Contactid, BuyerofferFields.Contact)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", True)

				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between BuyerofferEntity and PropertyleadEntity over the m:1 relation they have, using the relation between the fields: Buyeroffer.Propertylead - Propertylead.Propertyleadid</summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertylead() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Propertylead_", False)
				' Propertylead.Propertyleadid is the primary key side, and Buyeroffer.Propertylead
				' holds the reference to it.
				relation.AddEntityFieldPair(PropertyleadFields.Propertyleadid, BuyerofferFields.Propertylead)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", True)

				Return relation
			End Get
		End Property


	
		''' <summary>Returns a new Relation which represents a subtype link, descending downward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' No subtypes are listed, so any name, including Nothing or an empty string, yields
			' Nothing.
			Select Case subTypeEntityName
			Case Else
				Return Nothing
			End Select
		End Function
		''' <summary>Returns a new Relation which represents a supertype link, pointing upward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overrides Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Nothing means this factory reports no supertype link for Buyeroffer.
			Return Nothing
		End Function
	End Class
End Namespace
