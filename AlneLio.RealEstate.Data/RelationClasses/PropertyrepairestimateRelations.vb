Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports System
Imports System.Collections.Generic


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Propertyrepairestimate. </summary>
	Public Class PropertyrepairestimateRelations
		Inherits EstimateRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates and returns all EntityRelation objects which have an PK-FK relationship between the entities: Propertylead and Propertyrepairestimate. </summary>
		Public Overrides Function [GetAllRelations]() As List(Of IEntityRelation)
			' The base Estimate relations come first and the Propertylead relation is appended
			' after them. Callers therefore see the inherited relations before this type's own.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			toReturn.Add(Me.PropertyleadEntityUsingPropertylead)
			Return toReturn
		End Function

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Propertylead and Propertyrepairestimate</summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertylead() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead_", False)
				' Propertylead.Propertyleadid joins Propertyrepairestimate.Propertylead, so many
				' estimates can point at one lead.
				toReturn.AddEntityFieldPair(PropertyleadFields.Propertyleadid, PropertyrepairestimateFields.Propertylead)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyrepairestimateEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Entityname and the specified entity. The IEntityRelation object contains how the relation from Entityname to a subtype of Propertyrepairestimate must be established using the PredicateExpression path.</summary>
		''' <param name="subTypeEntityName">Entityname the relation has to be made with. Using Entityname, a subtype of Propertyrepairestimate has to be specified. </param>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' This overrides the base without calling it, so no subtype relation from
			' EstimateRelations is ever returned through this type.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, with is a relation from Entityname to the SuperTypes they inherit from.</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, even though this class derives from EstimateRelations.
			Return Nothing
		End Function

	End Class
End Namespace
