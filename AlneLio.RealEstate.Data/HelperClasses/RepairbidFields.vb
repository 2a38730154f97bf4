Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity RepairbidEntity</summary>
	Public Class RepairbidFields
		''' <summary>Creates a new RepairbidEntity.Bidid field instance</summary>
		Public Shared ReadOnly Property Bidid() As EntityField2
			Get
				' Bidid comes from RepairbidFieldIndex, not RepairFieldIndex. The two enums are
				' separate, so an index from one must not be used to build a field for the other
				' entity.
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Bidid), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Description field instance</summary>
		Public Shared ReadOnly Property Description() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Description), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				' Updatetimestamp is listed before Createtimestamp here, unlike in RepairFields.
				' The order of properties in this class has no bearing on the enum values it uses.
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Createuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Updateuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Contact field instance</summary>
		Public Shared ReadOnly Property Contact() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Contact), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Repair field instance</summary>
		Public Shared ReadOnly Property Repair() As EntityField2
			Get
				' This is a RepairbidEntity field built from RepairbidFieldIndex.Repair. It is a
				' different field object from anything RepairFields returns, even where names
				' overlap.
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Repair), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Bidamount field instance</summary>
		Public Shared ReadOnly Property Bidamount() As EntityField2
			Get
				' Each read runs the factory call again. Keep one reference if the same field
				' object is needed in several places of a query.
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Bidamount), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Startdate field instance</summary>
		Public Shared ReadOnly Property Startdate() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Startdate), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Enddate field instance</summary>
		Public Shared ReadOnly Property Enddate() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Enddate), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairbidEntity.Submissiondate field instance</summary>
		Public Shared ReadOnly Property Submissiondate() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairbidFieldIndex.Submissiondate), EntityField2)
			End Get
		End Property
	End Class
End Namespace
