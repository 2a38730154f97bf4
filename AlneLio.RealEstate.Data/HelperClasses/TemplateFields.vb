Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses
	''' <summary>Field Creation Class for entity TemplateEntity</summary>
	Public Class TemplateFields
		''' <summary>Creates a new TemplateEntity.Templateid field instance</summary>
		Public Shared ReadOnly Property Templateid() As EntityField2
			Get
				' Each getter passes the TemplateFieldIndex member of the same name. The enum
				' value, not the property name, picks the column.
				Return CType(EntityFieldFactory.Create(TemplateFieldIndex.Templateid), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TemplateEntity.Name field instance</summary>
		Public Shared ReadOnly Property Name() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TemplateFieldIndex.Name), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TemplateEntity.Description field instance</summary>
		Public Shared ReadOnly Property Description() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TemplateFieldIndex.Description), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TemplateEntity.Templatetype field instance</summary>
		Public Shared ReadOnly Property Templatetype() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TemplateFieldIndex.Templatetype), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TemplateEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TemplateFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TemplateEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TemplateFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TemplateEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TemplateFieldIndex.Createuser), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TemplateEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TemplateFieldIndex.Updateuser), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TemplateEntity.Descriminator field instance</summary>
		Public Shared ReadOnly Property Descriminator() As EntityField2
			Get
				' The spelling Descriminator follows the TemplateFieldIndex member. Changing only
				' the property name would break callers and leave the selected column unchanged.
				Return CType(EntityFieldFactory.Create(TemplateFieldIndex.Descriminator), EntityField2)
			End Get
		End Property
	End Class
End Namespace
