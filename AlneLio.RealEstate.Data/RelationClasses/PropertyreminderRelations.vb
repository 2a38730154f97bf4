Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports System
Imports System.Collections.Generic


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Propertyreminder. </summary>
	Public Class PropertyreminderRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates and returns all EntityRelation objects which have an PK-FK relationship between the entities: Propertylead and Reminder. </summary>
		Public Overridable Function [GetAllRelations]() As List(Of IEntityRelation)
			' Propertyreminder sits between Propertylead and Reminder. Both relations here are
			' ManyToOne, with Propertyreminder on the FK side.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.PropertyleadEntityUsingPropertylead)
			toReturn.Add(Me.ReminderEntityUsingReminder)
			Return toReturn
		End Function

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Propertylead and Propertyreminder</summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertylead() As IEntityRelation
			Get
				' The False flag puts Propertyreminder on the FK side: many reminder links point
				' at one Propertylead through their Propertylead field.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead_", False)
				toReturn.AddEntityFieldPair(PropertyleadFields.Propertyleadid, PropertyreminderFields.Propertylead)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyreminderEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Reminder and Propertyreminder</summary>
		Public Overridable ReadOnly Property ReminderEntityUsingReminder() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Reminder_", False)
				' This is the same field pair that ReminderRelations uses for
				' PropertyreminderEntityUsingReminder, seen from the other side. Change the two
				' together.
				toReturn.AddEntityFieldPair(ReminderFields.Reminderid, PropertyreminderFields.Reminder)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReminderEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyreminderEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Entityname and the specified entity. The IEntityRelation object contains how the relation from Entityname to a subtype of Propertyreminder must be established using the PredicateExpression path.</summary>
		''' <param name="subTypeEntityName">Entityname the relation has to be made with. Using Entityname, a subtype of Propertyreminder has to be specified. </param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype is known here, so every name gives Nothing.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, with is a relation from Entityname to the SuperTypes they inherit from.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class
End Namespace
