Imports System
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses
	''' <summary>Field Creation Class for entity CalllogEntity</summary>
	Public Class CalllogFields
		''' <summary>Creates a new CalllogFields.Calllogid field instance</summary>
		Public Shared ReadOnly Property Calllogid() As EntityField2
			Get
				' Each property passes the index member that has its own name. The compiler only
				' checks that the member exists, so a mismatched pair would quietly return a
				' different column.
				Return EntityFieldFactory.Create(CalllogFieldIndex.Calllogid)
			End Get
		End Property
		''' <summary>Creates a new CalllogFields.Call field instance</summary>
		Public Shared ReadOnly Property [Call]() As EntityField2
			Get
				' The property name is bracketed because Call is a Visual Basic keyword. After the
				' dot in CalllogFieldIndex.Call, no brackets are needed.
				Return EntityFieldFactory.Create(CalllogFieldIndex.Call)
			End Get
		End Property
		''' <summary>Creates a new CalllogFields.Calldate field instance</summary>
		Public Shared ReadOnly Property Calldate() As EntityField2
			Get
				Return EntityFieldFactory.Create(CalllogFieldIndex.Calldate)
			End Get
		End Property
		''' <summary>Creates a new CalllogFields.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(CalllogFieldIndex.Updatetimestamp)
			End Get
		End Property
		''' <summary>Creates a new CalllogFields.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(CalllogFieldIndex.Createtimestamp)
			End Get
		End Property
		''' <summary>Creates a new CalllogFields.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(CalllogFieldIndex.Createuser)
			End Get
		End Property
		''' <summary>Creates a new CalllogFields.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(CalllogFieldIndex.Updateuser)
			End Get
		End Property
		''' <summary>Creates a new CalllogFields.Lien field instance</summary>
		Public Shared ReadOnly Property Lien() As EntityField2
			Get
				Return EntityFieldFactory.Create(CalllogFieldIndex.Lien)
			End Get
		End Property
		''' <summary>Creates a new CalllogFields.Lien_ field instance</summary>
		Public Shared ReadOnly Property Lien_() As EntityField2
			Get
				' Lien_ and Lien are separate index members, so each property yields its own field
				' and the two must not be merged.
				Return EntityFieldFactory.Create(CalllogFieldIndex.Lien_)
			End Get
		End Property
	End Class

End Namespace
