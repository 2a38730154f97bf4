Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity ResidenceEntity</summary>
	Public Class ResidenceFields
		''' <summary>Creates a new ResidenceEntity.Residentid field instance</summary>
		Public Shared ReadOnly Property Residentid() As EntityField2
			Get
				' The property is named Residentid and maps to ResidenceFieldIndex.Residentid.
				' Both names must stay in step when either one is changed.
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Residentid), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Address field instance</summary>
		Public Shared ReadOnly Property Address() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Address), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.City field instance</summary>
		Public Shared ReadOnly Property City() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.City), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.State field instance</summary>
		Public Shared ReadOnly Property State() As EntityField2
			Get
				' CType throws InvalidCastException if the factory returns an object that is not
				' an EntityField2. A Nothing result is returned as Nothing.
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.State), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Zip field instance</summary>
		Public Shared ReadOnly Property Zip() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Zip), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.County field instance</summary>
		Public Shared ReadOnly Property County() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.County), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Contact field instance</summary>
		Public Shared ReadOnly Property Contact() As EntityField2
			Get
				' Contact and Landlordcontact are two distinct fields with distinct enum members.
				' Swapping them in a predicate filters on the wrong column with no error.
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Contact), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				' Updatetimestamp is listed before Createtimestamp here, and the order of
				' properties in this class has no effect on the fields produced.
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Createuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Updateuser), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Landlordname field instance</summary>
		Public Shared ReadOnly Property Landlordname() As EntityField2
			Get
				' The landlord fields are fetched one at a time. Each read of each property makes
				' its own factory call, with nothing cached between reads.
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Landlordname), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Landlordphone field instance</summary>
		Public Shared ReadOnly Property Landlordphone() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Landlordphone), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Landlordfax field instance</summary>
		Public Shared ReadOnly Property Landlordfax() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Landlordfax), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Yearslived field instance</summary>
		Public Shared ReadOnly Property Yearslived() As EntityField2
			Get
				' Yearslived, Monthlypayment and Rental are descriptors only. This class applies
				' no range, sign or type check to the values later compared against them.
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Yearslived), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Monthlypayment field instance</summary>
		Public Shared ReadOnly Property Monthlypayment() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Monthlypayment), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Landlordcontact field instance</summary>
		Public Shared ReadOnly Property Landlordcontact() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Landlordcontact), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Beginningdate field instance</summary>
		Public Shared ReadOnly Property Beginningdate() As EntityField2
			Get
				' Beginningdate and Endingdate are independent fields. Nothing here requires
				' Endingdate to follow Beginningdate or to be set at all.
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Beginningdate), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Endingdate field instance</summary>
		Public Shared ReadOnly Property Endingdate() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Endingdate), EntityField2)
			End Get
		End Property

		''' <summary>Creates a new ResidenceEntity.Rental field instance</summary>
		Public Shared ReadOnly Property Rental() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(ResidenceFieldIndex.Rental), EntityField2)
			End Get
		End Property
	End Class
End Namespace
