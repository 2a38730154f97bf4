Imports System
Imports System.Collections.Generic


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Reminder. </summary>
	Public Class ReminderRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates and returns all EntityRelation objects which have an PK-FK relationship between the entities: Contactreminder and Propertyreminder. </summary>
		Public Overridable Function [GetAllRelations]() As List(Of IEntityRelation)
			' Reminder is the PK side of both relations: one reminder to many links of each kind.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.ContactreminderEntityUsingReminder)
			toReturn.Add(Me.PropertyreminderEntityUsingReminder)
			Return toReturn
		End Function

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Reminder and Contactreminder</summary>
		Public Overridable ReadOnly Property ContactreminderEntityUsingReminder() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Contactreminder", True)
				' Contactreminder points at its reminder through its Reminder field, which is
				' joined to Reminderid.
				toReturn.AddEntityFieldPair(ReminderFields.Reminderid, ContactreminderFields.Reminder)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReminderEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Reminder and Propertyreminder</summary>
		Public Overridable ReadOnly Property PropertyreminderEntityUsingReminder() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertyreminder", True)
				' This mirrors ReminderEntityUsingReminder in PropertyreminderRelations with the
				' same field pair. Keep both in step.
				toReturn.AddEntityFieldPair(ReminderFields.Reminderid, PropertyreminderFields.Reminder)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReminderEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyreminderEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Entityname and the specified entity. The IEntityRelation object contains how the relation from Entityname to a subtype of Reminder must be established using the PredicateExpression path.</summary>
		''' <param name="subTypeEntityName">Entityname the relation has to be made with. Using Entityname, a subtype of Reminder has to be specified. </param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype is known here, so every name gives Nothing.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, with is a relation from Entityname to the SuperTypes they inherit from.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing; no supertype relation is given for Reminder.
			Return Nothing
		End Function

	End Class
End Namespace
