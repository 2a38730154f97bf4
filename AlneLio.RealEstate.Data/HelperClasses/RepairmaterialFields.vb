Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity RepairmaterialEntity</summary>
	Public Class RepairmaterialFields
		''' <summary>Creates a new RepairmaterialEntity.Repair field instance</summary>
		Public Shared ReadOnly Property Repair() As EntityField2
			Get
				' Repair and Material are read through RepairmaterialFieldIndex, and that index
				' type ties each field to RepairmaterialEntity.
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Repair), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairmaterialEntity.Material field instance</summary>
		Public Shared ReadOnly Property Material() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Material), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairmaterialEntity.Deliverydate field instance</summary>
		Public Shared ReadOnly Property Deliverydate() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Deliverydate), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairmaterialEntity.Materialcost field instance</summary>
		Public Shared ReadOnly Property Materialcost() As EntityField2
			Get
				' Materialcost and Quantity are separate fields. Any total cost must be computed
				' by the caller, because this class builds no expression from them.
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Materialcost), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairmaterialEntity.Invoicenumber field instance</summary>
		Public Shared ReadOnly Property Invoicenumber() As EntityField2
			Get
				' Invoicenumber is handled like every other field; no format or uniqueness rule is
				' applied here.
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Invoicenumber), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairmaterialEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairmaterialEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairmaterialEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Createuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairmaterialEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Updateuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new RepairmaterialEntity.Quantity field instance</summary>
		Public Shared ReadOnly Property Quantity() As EntityField2
			Get
				' Quantity is the last property here, but that says nothing about its position in
				' RepairmaterialFieldIndex, which the factory uses to pick the field.
				Return CType(EntityFieldFactory.Create(RepairmaterialFieldIndex.Quantity), EntityField2)
			End Get
		End Property
	End Class
End Namespace
