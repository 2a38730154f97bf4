Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses



Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity MaterialEntity
	''' </summary>
	Public  Class MaterialFields

		''' <summary>
		''' Creates a new MaterialFields.Materialid field instance
		''' </summary>
		Public Shared ReadOnly Property Materialid() As EntityField2 
			Get
				' Nothing is cached between reads; a query that refers to this field twice should
				' keep one returned instance when both places must be the same object.
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Materialid),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Costperunit field instance
		''' </summary>
		Public Shared ReadOnly Property Costperunit() As EntityField2 
			Get
				' Costperunit is returned untyped; no check on the kind of value compared against
				' it happens here.
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Costperunit),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Modelnumber field instance
		''' </summary>
		Public Shared ReadOnly Property Modelnumber() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Modelnumber),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Upc field instance
		''' </summary>
		Public Shared ReadOnly Property Upc() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Upc),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Specification field instance
		''' </summary>
		Public Shared ReadOnly Property Specification() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Specification),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Description field instance
		''' </summary>
		Public Shared ReadOnly Property Description() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Description),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Name field instance
		''' </summary>
		Public Shared ReadOnly Property Name() As EntityField2 
			Get
				' Name, Description and Category share member names with other field classes, but
				' each resolves through MaterialFieldIndex, so the same spelling here targets the
				' material's column.
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Name),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Createtimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Createtimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Updatetimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Updatetimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Createuser field instance
		''' </summary>
		Public Shared ReadOnly Property Createuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Createuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Updateuser field instance
		''' </summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Updateuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MaterialFields.Category field instance
		''' </summary>
		Public Shared ReadOnly Property Category() As EntityField2 
			Get
				' Category comes after the audit fields; its position in this class does not
				' affect which field is created, only the MaterialFieldIndex member does.
				Return CType(EntityFieldFactory.Create(MaterialFieldIndex.Category),EntityField2)
			End Get
		End Property


	End Class

End Namespace
