Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses
	''' <summary>Field Creation Class for entity SuppliermaterialEntity</summary>
	Public Class SuppliermaterialFields
		''' <summary>Creates a new SuppliermaterialEntity.Suppliermaterial field instance</summary>
		Public Shared ReadOnly Property Suppliermaterial() As EntityField2
			Get
				' This member has the same name as the entity, but it is only one of its fields.
				' It is fetched through SuppliermaterialFieldIndex like every other member here.
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Suppliermaterial), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Supplier field instance</summary>
		Public Shared ReadOnly Property Supplier() As EntityField2
			Get
				' Supplier and Material each return a single field for use in filters and sorts.
				' No related records are loaded by this getter.
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Supplier), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Material field instance</summary>
		Public Shared ReadOnly Property Material() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Material), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Shippingdescription field instance</summary>
		Public Shared ReadOnly Property Shippingdescription() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Shippingdescription), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Sku field instance</summary>
		Public Shared ReadOnly Property Sku() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Sku), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Costperunit field instance</summary>
		Public Shared ReadOnly Property Costperunit() As EntityField2
			Get
				' Costperunit is handed out as it comes from the factory. No conversion or
				' rounding of the value happens in this class.
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Costperunit), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Catalognumber field instance</summary>
		Public Shared ReadOnly Property Catalognumber() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Catalognumber), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Createuser), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SuppliermaterialEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SuppliermaterialFieldIndex.Updateuser), EntityField2)
			End Get
		End Property
	End Class
End Namespace
