' Provides the file entity's fields as shared, read-only EntityField2 properties for LLBLGen Pro
' adapter queries. Every getter hands one FileFieldIndex member to EntityFieldFactory.Create and
' returns the result unchanged, keeping no state between calls.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FactoryClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace HelperClasses
	Public Class FileFields
#Region "Class Property Declarations"
		''' <summary>
		''' Adding a FileFieldIndex member does not expose it by itself. Callers can only reach it
		''' once a matching property like this one is written.
		''' </summary>
		Public Shared ReadOnly Property Fileid() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Fileid)
			End Get
		End Property
		Public Shared ReadOnly Property Filename() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Filename)
			End Get
		End Property
		Public Shared ReadOnly Property Description() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Description)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Updateuser)
			End Get
		End Property
		''' <summary>
		''' Contact, Lien, [Property] and Repair are each a single EntityField2 reached through its
		''' own index member, not a related entity.
		''' </summary>
		Public Shared ReadOnly Property Contact() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Contact)
			End Get
		End Property
		Public Shared ReadOnly Property Lien() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Lien)
			End Get
		End Property
		''' <summary>
		''' Property is a Visual Basic keyword, so it is bracketed here to serve as the name of both
		''' this property and the FileFieldIndex member.
		''' </summary>
		Public Shared ReadOnly Property [Property]() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.[Property])
			End Get
		End Property
		Public Shared ReadOnly Property Repair() As EntityField2
			Get
				Return EntityFieldFactory.Create(FileFieldIndex.Repair)
			End Get
		End Property
#End Region
	End Class
End Namespace
