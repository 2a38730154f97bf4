Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity RepairEntity</summary>
	Public Class RepairFields
		''' <summary>Creates a new RepairEntity.Repairname field instance</summary>
		Public Shared ReadOnly Property Repairname() As EntityField2
			Get
				' Every read of this property calls the factory again instead of returning a
				' cached object. Code that sets an alias, aggregate or expression on the field
				' should keep the returned reference and reuse it.
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Repairname), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Repairamount field instance</summary>
		Public Shared ReadOnly Property Repairamount() As EntityField2
			Get
				' CType here is a checked reference cast. A factory result of another type raises
				' InvalidCastException, and Nothing passes through as Nothing.
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Repairamount), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				' Createtimestamp and Updatetimestamp are only field descriptors here; nothing in
				' this class reads or writes their values.
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Repairdescription field instance</summary>
		Public Shared ReadOnly Property Repairdescription() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Repairdescription), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Repairid field instance</summary>
		Public Shared ReadOnly Property Repairid() As EntityField2
			Get
				' The enum member alone decides which column the field maps to. Renaming this
				' property without changing RepairFieldIndex.Repairid leaves it pointing at the
				' same column under a new name.
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Repairid), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Laborcost field instance</summary>
		Public Shared ReadOnly Property Laborcost() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Laborcost), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Startdate field instance</summary>
		Public Shared ReadOnly Property Startdate() As EntityField2
			Get
				' Startdate and Enddate are separate fields, and this class does not check that
				' one comes before the other.
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Startdate), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Enddate field instance</summary>
		Public Shared ReadOnly Property Enddate() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Enddate), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Contractor field instance</summary>
		Public Shared ReadOnly Property Contractor() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Contractor), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Propertylead field instance</summary>
		Public Shared ReadOnly Property Propertylead() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Propertylead), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Status field instance</summary>
		Public Shared ReadOnly Property Status() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Status), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Label field instance</summary>
		Public Shared ReadOnly Property Label() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Label), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Repairtype field instance</summary>
		Public Shared ReadOnly Property Repairtype() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Repairtype), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairEntity.Inspectiondate field instance</summary>
		Public Shared ReadOnly Property Inspectiondate() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairFieldIndex.Inspectiondate), EntityField2)
			End Get
		End Property
	End Class
End Namespace
