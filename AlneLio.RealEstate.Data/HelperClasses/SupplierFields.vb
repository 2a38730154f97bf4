Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses
	''' <summary>Field Creation Class for entity SupplierEntity</summary>
	Public Class SupplierFields
		''' <summary>Creates a new SupplierEntity.Contactid field instance</summary>
		Public Shared ReadOnly Property Contactid() As EntityField2
			Get
				' Each getter passes the SupplierFieldIndex member with its own name. The enum
				' value decides which column the field stands for, not the property name. A copied
				' getter that keeps the wrong member still compiles and quietly points at another
				' column.
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Contactid), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Name field instance</summary>
		Public Shared ReadOnly Property Name() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Name), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Address field instance</summary>
		Public Shared ReadOnly Property Address() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Address), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.City field instance</summary>
		Public Shared ReadOnly Property City() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.City), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.State field instance</summary>
		Public Shared ReadOnly Property State() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.State), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Zip field instance</summary>
		Public Shared ReadOnly Property Zip() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Zip), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.County field instance</summary>
		Public Shared ReadOnly Property County() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.County), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Phone field instance</summary>
		Public Shared ReadOnly Property Phone() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Phone), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Fax field instance</summary>
		Public Shared ReadOnly Property Fax() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Fax), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Workphone field instance</summary>
		Public Shared ReadOnly Property Workphone() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Workphone), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Mobile field instance</summary>
		Public Shared ReadOnly Property Mobile() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Mobile), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Email field instance</summary>
		Public Shared ReadOnly Property Email() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Email), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				' Here the update members come before the create members, the reverse of the
				' template classes. Property order has no effect on queries; only the index passed
				' to the factory matters.
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Updateuser), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Createuser), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Firstname field instance</summary>
		Public Shared ReadOnly Property Firstname() As EntityField2
			Get
				' Firstname, Lastname, Name and Companyname are four distinct indexes. A sort or
				' filter on one does not cover the others.
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Firstname), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Lastname field instance</summary>
		Public Shared ReadOnly Property Lastname() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Lastname), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Website field instance</summary>
		Public Shared ReadOnly Property Website() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Website), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Marketing field instance</summary>
		Public Shared ReadOnly Property Marketing() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Marketing), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Companyname field instance</summary>
		Public Shared ReadOnly Property Companyname() As EntityField2
			Get
				' TeamFields has a Companyname with the same name, but it passes TeamFieldIndex.
				' SupplierFields.Companyname and TeamFields.Companyname are built from different
				' enums.
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Companyname), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new SupplierEntity.Supplierid field instance</summary>
		Public Shared ReadOnly Property Supplierid() As EntityField2
			Get
				' Supplierid and Contactid are separate SupplierFieldIndex members. A predicate
				' built on one compares a different column than a predicate built on the other.
				Return CType(EntityFieldFactory.Create(SupplierFieldIndex.Supplierid), EntityField2)
			End Get
		End Property
	End Class
End Namespace
