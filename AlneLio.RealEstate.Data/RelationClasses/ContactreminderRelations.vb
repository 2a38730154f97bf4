Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: Contactreminder. </summary>
	Public Class ContactreminderRelations 

#Region " Class Property Declarations "

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub


		''' <summary>	Gets all relations of the ContactreminderEntity as a list of IEntityRelation objects. </summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Contactreminder links a contact to a reminder through two m:1 relations, one for
			' each foreign key.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.ContactEntityUsingContact)
			toReturn.Add(Me.ReminderEntityUsingReminder)

			return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between ContactreminderEntity and ContactEntity over the m:1 relation they have, using the relation between the fields: Contactreminder.Contact - Contact_.Contactid</summary>
		Public Overridable ReadOnly Property ContactEntityUsingContact() As IEntityRelation
			Get
				' This is the reverse of ContactRelations.ContactreminderEntityUsingContact.
				' Contactreminder holds the key, so the flag is False, and the mapped name
				' Contact_ differs from the field Contactreminder.Contact.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Contact_", False)
				' The primary key field comes first, as in every relation here.
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.ContactreminderFields.Contact)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", false)
				' ContactreminderEntity, the entity this class serves, takes true on the foreign
				' key side.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactreminderEntity and ReminderEntity over the m:1 relation they have, using the relation between the fields: Contactreminder.Reminder - Reminder_.Reminderid</summary>
		Public Overridable ReadOnly Property ReminderEntityUsingReminder() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Reminder_", False)
				toReturn.AddEntityFieldPair(HelperClasses.ReminderFields.Reminderid, HelperClasses.ContactreminderFields.Reminder)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReminderEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>
		''' Contactreminder has no subtypes and no supertype, so both functions always return
		''' Nothing.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

	End Class

End Namespace
