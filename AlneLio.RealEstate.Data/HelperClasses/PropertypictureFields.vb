Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the Propertypicture entity
	''' </summary>
	Public Class PropertypictureFields

		''' <summary>Factory method to create a new query field object for the field with fieldindex Propertypictureid.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Propertypictureid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' This follows the same pattern as the other field classes: no caching, one factory
               ' call per read, and a DirectCast with no conversion.
               Return DirectCast(EntityFieldFactory.Create(PropertypictureFieldIndex.Propertypictureid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Propertyid.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Propertyid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Propertyid here is PropertypictureFieldIndex.Propertyid. It is separate from the
               ' same-named fields of the lead and owner classes and is not interchangeable with
               ' them in a filter.
               Return DirectCast(EntityFieldFactory.Create(PropertypictureFieldIndex.Propertyid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Picture.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Picture() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Picture gets a query field like any other column. Nothing in this class treats
               ' its content differently.
               Return DirectCast(EntityFieldFactory.Create(PropertypictureFieldIndex.Picture), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Createtimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertypictureFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Updatetimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertypictureFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Createuser.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertypictureFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Updateuser.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertypictureFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

	End Class
End Namespace
