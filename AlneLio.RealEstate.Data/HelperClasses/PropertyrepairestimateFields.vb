Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the Propertyrepairestimate entity
	''' </summary>
	Public Class PropertyrepairestimateFields

		''' <summary>Factory method to create a new query field object for the field with fieldindex Estimateid.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Estimateid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Every getter here passes a PropertyrepairestimateFieldIndex member. A member from
               ' another entity's enum would not compile against this factory call.
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Estimateid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Updatetimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Createtimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Updateuser.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Createuser.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Estimatename.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Estimatename() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Estimatename), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Action.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property [Action]() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Action is not a reserved word in Visual Basic, unlike Module. The brackets on the
               ' property only escape the name, and the unbracketed enum reference names the same
               ' member.
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Action), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Estimatetype.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Estimatetype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Estimatetype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Amount.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Amount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Amount is produced like every other field. Any aggregate or expression over it is
               ' applied by the caller to the returned object.
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Amount), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Discriminator.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Discriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Discriminator is built the same way as the other fields. Nothing in this class
               ' treats it differently.
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Discriminator), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Propertylead.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Propertylead() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Built from PropertyrepairestimateFieldIndex.Propertylead, not from the reminder
               ' class's member of the same name.
               Return DirectCast(EntityFieldFactory.Create(PropertyrepairestimateFieldIndex.Propertylead), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

	End Class
End Namespace
