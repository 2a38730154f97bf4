Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity ReportEntity</summary>
	Public Class ReportFields
		''' <summary>Creates a new ReportEntity.Reportid field instance</summary>
		Public Shared ReadOnly Property Reportid() As EntityField2
			Get
				' Reportid is obtained through ReportFieldIndex, so it describes a ReportEntity
				' field only. Filters on other entities need their own helper class.
				Return CType(EntityFieldFactory.Create(ReportFieldIndex.Reportid), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ReportEntity.Name field instance</summary>
		Public Shared ReadOnly Property Name() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ReportFieldIndex.Name), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ReportEntity.Description field instance</summary>
		Public Shared ReadOnly Property Description() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ReportFieldIndex.Description), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ReportEntity.Reporttype field instance</summary>
		Public Shared ReadOnly Property Reporttype() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ReportFieldIndex.Reporttype), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ReportEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				' These getters hold no state, so they can be read from anywhere without setup.
				' Each read asks EntityFieldFactory for the indexed field.
				Return CType(EntityFieldFactory.Create(ReportFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ReportEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ReportFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ReportEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ReportFieldIndex.Createuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ReportEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ReportFieldIndex.Updateuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ReportEntity.Descriminator field instance</summary>
		Public Shared ReadOnly Property Descriminator() As EntityField2
			Get
				' The property and enum member are spelled Descriminator, unlike the Discriminator
				' members of the script field classes. Code that refers to it must use this exact
				' spelling.
				Return CType(EntityFieldFactory.Create(ReportFieldIndex.Descriminator), EntityField2)
			End Get
		End Property
	End Class
End Namespace
