Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses
	''' <summary>Field Creation Class for entity ShortsaletemplateEntity</summary>
	Public Class ShortsaletemplateFields
		''' <summary>Creates a new ShortsaletemplateEntity.Templateid field instance</summary>
		Public Shared ReadOnly Property Templateid() As EntityField2
			Get
				' Nothing is cached in this class. Every read of a property calls the factory
				' again with that property's index, so two reads in one query build are two
				' separate calls.
				Return CType(EntityFieldFactory.Create(ShortsaletemplateFieldIndex.Templateid), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new ShortsaletemplateEntity.Name field instance</summary>
		Public Shared ReadOnly Property Name() As EntityField2
			Get
				' TemplateFields has the same member names but passes TemplateFieldIndex. Using
				' the wrong enum here would compile and build a field for the other entity.
				Return CType(EntityFieldFactory.Create(ShortsaletemplateFieldIndex.Name), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new ShortsaletemplateEntity.Description field instance</summary>
		Public Shared ReadOnly Property Description() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ShortsaletemplateFieldIndex.Description), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new ShortsaletemplateEntity.Templatetype field instance</summary>
		Public Shared ReadOnly Property Templatetype() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ShortsaletemplateFieldIndex.Templatetype), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new ShortsaletemplateEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ShortsaletemplateFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new ShortsaletemplateEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ShortsaletemplateFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new ShortsaletemplateEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ShortsaletemplateFieldIndex.Createuser), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new ShortsaletemplateEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ShortsaletemplateFieldIndex.Updateuser), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new ShortsaletemplateEntity.Descriminator field instance</summary>
		Public Shared ReadOnly Property Descriminator() As EntityField2
			Get
				' The spelling Descriminator matches the ShortsaletemplateFieldIndex member.
				' Renaming only the property would break callers without changing the column it
				' selects.
				Return CType(EntityFieldFactory.Create(ShortsaletemplateFieldIndex.Descriminator), EntityField2)
			End Get
		End Property
	End Class
End Namespace
