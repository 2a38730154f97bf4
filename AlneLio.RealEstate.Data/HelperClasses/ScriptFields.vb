Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity ScriptEntity</summary>
	Public Class ScriptFields
		''' <summary>Creates a new ScriptEntity.Scriptid field instance</summary>
		Public Shared ReadOnly Property Scriptid() As EntityField2
			Get
				' These are the same members as RetailBuyerScriptFields, but each comes from
				' ScriptFieldIndex. Choosing the wrong helper class yields fields for the other
				' entity without any compile error, since both return EntityField2.
				Return CType(EntityFieldFactory.Create(ScriptFieldIndex.Scriptid), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ScriptEntity.Scriptname field instance</summary>
		Public Shared ReadOnly Property Scriptname() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ScriptFieldIndex.Scriptname), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ScriptEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ScriptFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ScriptEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ScriptFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ScriptEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				' Createuser and Updateuser are field descriptors only; no user value is filled in
				' here.
				Return CType(EntityFieldFactory.Create(ScriptFieldIndex.Createuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ScriptEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ScriptFieldIndex.Updateuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ScriptEntity.Category field instance</summary>
		Public Shared ReadOnly Property Category() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ScriptFieldIndex.Category), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ScriptEntity.Discriminator field instance</summary>
		Public Shared ReadOnly Property Discriminator() As EntityField2
			Get
				' Discriminator goes through the factory on every read, like the other members, so
				' keep the reference if it is changed before use.
				Return CType(EntityFieldFactory.Create(ScriptFieldIndex.Discriminator), EntityField2)
			End Get
		End Property

	End Class
End Namespace
