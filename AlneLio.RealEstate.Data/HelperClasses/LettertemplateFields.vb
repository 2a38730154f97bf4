' Gives LLBLGen Pro query code one shared, read-only EntityField2 for each
' LettertemplateFieldIndex member listed here, for use in filters, sort clauses and projections.
' Each property passes one enum member to EntityFieldFactory.Create and returns whatever the
' factory builds. The field's definition therefore comes from that factory and enum. The class
' keeps no state and caches nothing, so its properties can be read in any order.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace HelperClasses
	''' <summary>
	''' Only shared members are declared, so callers reach fields through the class name, for
	''' example LettertemplateFields.Name.
	''' </summary>
	Public Class LettertemplateFields

#Region "Class Property Declarations"

		Public Shared ReadOnly Property Templateid() As EntityField2
			Get
				Return EntityFieldFactory.Create(LettertemplateFieldIndex.Templateid)
			End Get
		End Property

		Public Shared ReadOnly Property Name() As EntityField2
			Get
				Return EntityFieldFactory.Create(LettertemplateFieldIndex.Name)
			End Get
		End Property

		Public Shared ReadOnly Property Description() As EntityField2
			Get
				Return EntityFieldFactory.Create(LettertemplateFieldIndex.Description)
			End Get
		End Property

		Public Shared ReadOnly Property Templatetype() As EntityField2
			Get
				Return EntityFieldFactory.Create(LettertemplateFieldIndex.Templatetype)
			End Get
		End Property

		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(LettertemplateFieldIndex.Createtimestamp)
			End Get
		End Property

		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(LettertemplateFieldIndex.Updatetimestamp)
			End Get
		End Property

		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(LettertemplateFieldIndex.Createuser)
			End Get
		End Property

		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(LettertemplateFieldIndex.Updateuser)
			End Get
		End Property

		''' <summary>
		''' The name matches its LettertemplateFieldIndex member exactly, spelling included.
		''' Renaming either side alone breaks this getter or its callers at compile time.
		''' </summary>
		Public Shared ReadOnly Property Descriminator() As EntityField2
			Get
				Return EntityFieldFactory.Create(LettertemplateFieldIndex.Descriminator)
			End Get
		End Property

#End Region

	End Class
End Namespace
