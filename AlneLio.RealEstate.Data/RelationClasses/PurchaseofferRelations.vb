Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports System
Imports System.Collections.Generic


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Purchaseoffer. </summary>
	Public Class PurchaseofferRelations
		Inherits OfferRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates and returns all EntityRelation objects which have an PK-FK relationship between the entities: Propertylead and Purchaseoffer. </summary>
		Public Overrides Function [GetAllRelations]() As List(Of IEntityRelation)
			' The base Offer relations come first, then the link to Propertylead is appended.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			toReturn.Add(Me.PropertyleadEntityUsingPropertylead)
			Return toReturn
		End Function

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Propertylead and Purchaseoffer</summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertylead() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead_", False)
				' Offers point at a lead through Purchaseoffer.Propertylead, so many offers map to
				' one lead.
				toReturn.AddEntityFieldPair(PropertyleadFields.Propertyleadid, PurchaseofferFields.Propertylead)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseofferEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Entityname and the specified entity. The IEntityRelation object contains how the relation from Entityname to a subtype of Purchaseoffer must be established using the PredicateExpression path.</summary>
		''' <param name="subTypeEntityName">Entityname the relation has to be made with. Using Entityname, a subtype of Purchaseoffer has to be specified. </param>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always Nothing; this does not fall back to OfferRelations.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, with is a relation from Entityname to the SuperTypes they inherit from.</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, even though this class derives from OfferRelations.
			Return Nothing
		End Function

	End Class
End Namespace
