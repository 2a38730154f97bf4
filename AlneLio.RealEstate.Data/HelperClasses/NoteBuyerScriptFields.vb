Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses



Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity NoteBuyerScriptEntity
	''' </summary>
	Public  Class NoteBuyerScriptFields

		''' <summary>
		''' Creates a new NoteBuyerScriptFields.Scriptid field instance
		''' </summary>
		Public Shared ReadOnly Property Scriptid() As EntityField2 
			Get
				' Scriptid, like every property here, calls the factory on each read and keeps
				' nothing between calls.
				Return CType(EntityFieldFactory.Create(NoteBuyerScriptFieldIndex.Scriptid),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteBuyerScriptFields.Scriptname field instance
		''' </summary>
		Public Shared ReadOnly Property Scriptname() As EntityField2 
			Get
				' A wrong result type from the factory raises InvalidCastException on this read.
				Return CType(EntityFieldFactory.Create(NoteBuyerScriptFieldIndex.Scriptname),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteBuyerScriptFields.Createtimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteBuyerScriptFieldIndex.Createtimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteBuyerScriptFields.Updatetimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteBuyerScriptFieldIndex.Updatetimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteBuyerScriptFields.Createuser field instance
		''' </summary>
		Public Shared ReadOnly Property Createuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteBuyerScriptFieldIndex.Createuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteBuyerScriptFields.Updateuser field instance
		''' </summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(NoteBuyerScriptFieldIndex.Updateuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteBuyerScriptFields.Category field instance
		''' </summary>
		Public Shared ReadOnly Property Category() As EntityField2 
			Get
				' Category here comes from NoteBuyerScriptFieldIndex, so it is not interchangeable
				' with MaterialFields.Category despite the shared name.
				Return CType(EntityFieldFactory.Create(NoteBuyerScriptFieldIndex.Category),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new NoteBuyerScriptFields.Discriminator field instance
		''' </summary>
		Public Shared ReadOnly Property Discriminator() As EntityField2 
			Get
				' Discriminator is handed out like any other field; this class adds no condition
				' on it, so any restriction by its value has to come from the caller's own
				' predicate.
				Return CType(EntityFieldFactory.Create(NoteBuyerScriptFieldIndex.Discriminator),EntityField2)
			End Get
		End Property


	End Class

End Namespace
