Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses



Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity NoteEntity
	''' </summary>
	Public  Class NoteFields

		''' <summary>
		''' Creates a new NoteFields.Noteid field instance
		''' </summary>
		Public Shared ReadOnly Property Noteid() As EntityField2 
			Get
				' Each read costs one factory call; code that builds many predicates on this field
				' can keep one reference instead of reading the property each time.
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Noteid),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Note field instance
		''' </summary>
		Public Shared ReadOnly Property Note() As EntityField2 
			Get
				' NoteFields.Note means the field reached through NoteFieldIndex.Note, not the
				' entity, and not LoanpacketFields.Note despite the same name.
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Note),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Notedate field instance
		''' </summary>
		Public Shared ReadOnly Property Notedate() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Notedate),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Updatetimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Updatetimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Createtimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Createtimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Createuser field instance
		''' </summary>
		Public Shared ReadOnly Property Createuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Createuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Updateuser field instance
		''' </summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Updateuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Contact field instance
		''' </summary>
		Public Shared ReadOnly Property Contact() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Contact),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Propertyid field instance
		''' </summary>
		Public Shared ReadOnly Property Propertyid() As EntityField2 
			Get
				' This class only creates fields and defines no relations, so filtering on
				' Propertyid, Repair or Lien does not join any other record by itself.
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Propertyid),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Repair field instance
		''' </summary>
		Public Shared ReadOnly Property Repair() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Repair),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteFields.Lien field instance
		''' </summary>
		Public Shared ReadOnly Property Lien() As EntityField2 
			Get
				' Declaration order has no effect; adding a field means adding a NoteFieldIndex
				' member and a matching property that passes it.
				Return CType(EntityFieldFactory.Create(NoteFieldIndex.Lien),EntityField2)
			End Get
		End Property


	End Class

End Namespace
