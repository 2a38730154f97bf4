Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the Propertyowner entity
	''' </summary>
	Public Class PropertyownerFields

		''' <summary>Factory method to create a new query field object for the field with fieldindex Seller.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Seller() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Every property here passes a PropertyownerFieldIndex member. The DirectCast
               ' throws InvalidCastException if the factory returns a type other than EntityField2
               ' for one of them.
               Return DirectCast(EntityFieldFactory.Create(PropertyownerFieldIndex.Seller), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Propertyid.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Propertyid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' This Propertyid comes from PropertyownerFieldIndex, so it refers to the owner
               ' entity's column. PropertyleadFields.Propertyid gives the lead entity's column of
               ' the same name.
               Return DirectCast(EntityFieldFactory.Create(PropertyownerFieldIndex.Propertyid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Createtimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyownerFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Updatetimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyownerFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Createuser.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyownerFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Updateuser.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyownerFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

	End Class
End Namespace
