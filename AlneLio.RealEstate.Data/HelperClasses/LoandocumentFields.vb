' Exposes the LoandocumentFieldIndex members listed here as shared, read-only EntityField2 values
' for LLBLGen Pro filters, sorts and projections. Each property hands one enum member to
' EntityFieldFactory.Create and returns its result unchanged. No state is kept, so properties can
' be read in any order.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace HelperClasses
	Public Class LoandocumentFields

#Region "Class Property Declarations"

		''' <summary>
		''' Loanpacket is declared first and Loandocumentid last. Position means nothing here,
		''' because each getter names its member explicitly.
		''' </summary>
		Public Shared ReadOnly Property Loanpacket() As EntityField2
			Get
				Return EntityFieldFactory.Create(LoandocumentFieldIndex.Loanpacket)
			End Get
		End Property

		Public Shared ReadOnly Property Documentname() As EntityField2
			Get
				Return EntityFieldFactory.Create(LoandocumentFieldIndex.Documentname)
			End Get
		End Property

		Public Shared ReadOnly Property Note() As EntityField2
			Get
				Return EntityFieldFactory.Create(LoandocumentFieldIndex.Note)
			End Get
		End Property

		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(LoandocumentFieldIndex.Createtimestamp)
			End Get
		End Property

		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(LoandocumentFieldIndex.Updatetimestamp)
			End Get
		End Property

		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(LoandocumentFieldIndex.Createuser)
			End Get
		End Property

		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(LoandocumentFieldIndex.Updateuser)
			End Get
		End Property

		''' <summary>
		''' Loandocumentid comes from its own index. This class neither marks it as a key nor
		''' combines it with Loanpacket.
		''' </summary>
		Public Shared ReadOnly Property Loandocumentid() As EntityField2
			Get
				Return EntityFieldFactory.Create(LoandocumentFieldIndex.Loandocumentid)
			End Get
		End Property

#End Region

	End Class
End Namespace
