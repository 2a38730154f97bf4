Imports System
Imports System.Collections.Generic


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Propertytrustee. </summary>
	Public Class PropertytrusteeRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates and returns all EntityRelation objects which have an PK-FK relationship between the entities: Propertylead and Trustee. </summary>
		Public Overridable Function [GetAllRelations]() As List(Of IEntityRelation)
			' Both relations put Propertytrustee on the FK side, so this list holds only ManyToOne
			' relations.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.PropertyleadEntityUsingPropertyid)
			toReturn.Add(Me.TrusteeEntityUsingTrustee)
			Return toReturn
		End Function

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Propertylead and Propertytrustee</summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertyid() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead", False)
				' The FK field is named Propertyid but is joined to a Propertyleadid. Lead 12 owns
				' the trustee links whose Propertyid is 12.
				toReturn.AddEntityFieldPair(PropertyleadFields.Propertyleadid, PropertytrusteeFields.Propertyid)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertytrusteeEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Trustee and Propertytrustee</summary>
		Public Overridable ReadOnly Property TrusteeEntityUsingTrustee() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Trustee_", False)
				' The PK side is Trustee.Propertytrusteeid, which is joined to
				' Propertytrustee.Trustee.
				toReturn.AddEntityFieldPair(TrusteeFields.Propertytrusteeid, PropertytrusteeFields.Trustee)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertytrusteeEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Entityname and the specified entity. The IEntityRelation object contains how the relation from Entityname to a subtype of Propertytrustee must be established using the PredicateExpression path.</summary>
		''' <param name="subTypeEntityName">Entityname the relation has to be made with. Using Entityname, a subtype of Propertytrustee has to be specified. </param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype is known here, so every name gives Nothing.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, with is a relation from Entityname to the SuperTypes they inherit from.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing; no supertype relation is given for Propertytrustee.
			Return Nothing
		End Function

	End Class
End Namespace
