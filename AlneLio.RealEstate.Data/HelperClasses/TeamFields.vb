Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses
	''' <summary>Field Creation Class for entity TeamEntity</summary>
	Public Class TeamFields
		''' <summary>Creates a new TeamEntity.Contactid field instance</summary>
		Public Shared ReadOnly Property Contactid() As EntityField2
			Get
				' The contact members here repeat those of SupplierFields, but each getter passes
				' TeamFieldIndex. Mixing in a SupplierFieldIndex member would compile and build a
				' field of the other entity.
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Contactid), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Name field instance</summary>
		Public Shared ReadOnly Property Name() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Name), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Address field instance</summary>
		Public Shared ReadOnly Property Address() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Address), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.City field instance</summary>
		Public Shared ReadOnly Property City() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.City), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.State field instance</summary>
		Public Shared ReadOnly Property State() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.State), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Zip field instance</summary>
		Public Shared ReadOnly Property Zip() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Zip), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.County field instance</summary>
		Public Shared ReadOnly Property County() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.County), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Phone field instance</summary>
		Public Shared ReadOnly Property Phone() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Phone), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Fax field instance</summary>
		Public Shared ReadOnly Property Fax() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Fax), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Workphone field instance</summary>
		Public Shared ReadOnly Property Workphone() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Workphone), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Mobile field instance</summary>
		Public Shared ReadOnly Property Mobile() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Mobile), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Email field instance</summary>
		Public Shared ReadOnly Property Email() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Email), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				' The update members come before the create members, as in SupplierFields.
				' Property order has no effect; only the index passed to the factory decides the
				' column.
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Updatetimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Createtimestamp), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Updateuser), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Createuser), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Firstname field instance</summary>
		Public Shared ReadOnly Property Firstname() As EntityField2
			Get
				' Firstname, Lastname, Name and Companyname are separate indexes. A search on one
				' of them will not match a value held only in another.
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Firstname), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Lastname field instance</summary>
		Public Shared ReadOnly Property Lastname() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Lastname), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Website field instance</summary>
		Public Shared ReadOnly Property Website() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Website), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Marketing field instance</summary>
		Public Shared ReadOnly Property Marketing() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Marketing), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Teamid field instance</summary>
		Public Shared ReadOnly Property Teamid() As EntityField2
			Get
				' Teamid and Contactid are distinct TeamFieldIndex members. A filter meant for one
				' must use that property, because the two compare different columns.
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Teamid), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Profession field instance</summary>
		Public Shared ReadOnly Property Profession() As EntityField2
			Get
				' Among these classes, only TeamFields has a Profession member.
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Profession), EntityField2)
			End Get
		End Property
		''' <summary>Creates a new TeamEntity.Companyname field instance</summary>
		Public Shared ReadOnly Property Companyname() As EntityField2
			Get
				Return CType(EntityFieldFactory.Create(TeamFieldIndex.Companyname), EntityField2)
			End Get
		End Property
	End Class
End Namespace
