Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the Propertyreminder entity
	''' </summary>
	Public Class PropertyreminderFields

		''' <summary>Factory method to create a new query field object for the field with fieldindex Reminder.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Reminder() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Only four fields are exposed for this entity, all built from
               ' PropertyreminderFieldIndex members. No user fields are offered here.
               Return DirectCast(EntityFieldFactory.Create(PropertyreminderFieldIndex.Reminder), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Propertylead.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Propertylead() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' This Propertylead comes from PropertyreminderFieldIndex. It is distinct from
               ' PropertyrepairestimateFields.Propertylead, although both share the name.
               Return DirectCast(EntityFieldFactory.Create(PropertyreminderFieldIndex.Propertylead), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Updatetimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyreminderFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Createtimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyreminderFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

	End Class
End Namespace
