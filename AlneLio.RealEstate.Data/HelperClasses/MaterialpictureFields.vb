Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses



Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity MaterialpictureEntity
	''' </summary>
	Public  Class MaterialpictureFields

		''' <summary>
		''' Creates a new MaterialpictureFields.Materialpictureid field instance
		''' </summary>
		Public Shared ReadOnly Property Materialpictureid() As EntityField2 
			Get
				' No setter and no stored value; every read returns whatever the factory gives for
				' this index.
				Return CType(EntityFieldFactory.Create(MaterialpictureFieldIndex.Materialpictureid),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialpictureFields.Material field instance
		''' </summary>
		Public Shared ReadOnly Property Material() As EntityField2 
			Get
				' Material is a field of the picture record, not of the material record: it comes
				' from MaterialpictureFieldIndex, despite sharing a name with the MaterialFields
				' class.
				Return CType(EntityFieldFactory.Create(MaterialpictureFieldIndex.Material),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialpictureFields.Picture field instance
		''' </summary>
		Public Shared ReadOnly Property Picture() As EntityField2 
			Get
				' The cast checks only that the factory returned an EntityField2; a Nothing result
				' would pass through to the caller unchanged.
				Return CType(EntityFieldFactory.Create(MaterialpictureFieldIndex.Picture),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialpictureFields.Createtimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialpictureFieldIndex.Createtimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialpictureFields.Updatetimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialpictureFieldIndex.Updatetimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialpictureFields.Createuser field instance
		''' </summary>
		Public Shared ReadOnly Property Createuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialpictureFieldIndex.Createuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialpictureFields.Updateuser field instance
		''' </summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialpictureFieldIndex.Updateuser),EntityField2)
			End Get
		End Property


	End Class

End Namespace
