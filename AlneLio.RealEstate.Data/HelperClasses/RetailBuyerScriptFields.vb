Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity RetailBuyerScriptEntity</summary>
	Public Class RetailBuyerScriptFields
		''' <summary>Creates a new RetailBuyerScriptEntity.Scriptid field instance</summary>
		Public Shared ReadOnly Property Scriptid() As EntityField2
			Get
				' This class has the same members as ScriptFields but uses
				' RetailBuyerScriptFieldIndex, so its fields belong to RetailBuyerScriptEntity.
				' The two sets must not be mixed in one query just because the names match.
				Return CType(EntityFieldFactory.Create(RetailBuyerScriptFieldIndex.Scriptid), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RetailBuyerScriptEntity.Scriptname field instance</summary>
		Public Shared ReadOnly Property Scriptname() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RetailBuyerScriptFieldIndex.Scriptname), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RetailBuyerScriptEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RetailBuyerScriptFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RetailBuyerScriptEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RetailBuyerScriptFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RetailBuyerScriptEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RetailBuyerScriptFieldIndex.Createuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RetailBuyerScriptEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RetailBuyerScriptFieldIndex.Updateuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RetailBuyerScriptEntity.Category field instance</summary>
		Public Shared ReadOnly Property Category() As EntityField2
			Get
				' Category is a plain field descriptor, and no list of valid categories is kept in
				' this class.
				Return CType(EntityFieldFactory.Create(RetailBuyerScriptFieldIndex.Category), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RetailBuyerScriptEntity.Discriminator field instance</summary>
		Public Shared ReadOnly Property Discriminator() As EntityField2
			Get
				' Discriminator is spelled as in ScriptFields, unlike ReportFields.Descriminator,
				' and it is read like any other field.
				Return CType(EntityFieldFactory.Create(RetailBuyerScriptFieldIndex.Discriminator), EntityField2)
			End Get
		End Property

	End Class
End Namespace
