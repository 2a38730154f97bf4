' Provides the investment entity's fields as shared, read-only EntityField2 properties for LLBLGen
' Pro adapter queries. Each one is built on every read by forwarding one InvestmentFieldIndex
' member to EntityFieldFactory.Create.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FactoryClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace HelperClasses
	Public Class InvestmentFields
#Region "Class Property Declarations"
		Public Shared ReadOnly Property Investmentid() As EntityField2
			Get
				Return EntityFieldFactory.Create(InvestmentFieldIndex.Investmentid)
			End Get
		End Property
		''' <summary>
		''' Privatelender is a field of this entity itself, reached through its index member like
		''' the rest.
		''' </summary>
		Public Shared ReadOnly Property Privatelender() As EntityField2
			Get
				Return EntityFieldFactory.Create(InvestmentFieldIndex.Privatelender)
			End Get
		End Property
		Public Shared ReadOnly Property Amount() As EntityField2
			Get
				Return EntityFieldFactory.Create(InvestmentFieldIndex.Amount)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(InvestmentFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(InvestmentFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(InvestmentFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(InvestmentFieldIndex.Updateuser)
			End Get
		End Property
		''' <summary>
		''' The getter maps the property to InvestmentFieldIndex.Investmenttype and does nothing
		''' more. No check on the field's values is made here.
		''' </summary>
		Public Shared ReadOnly Property Investmenttype() As EntityField2
			Get
				Return EntityFieldFactory.Create(InvestmentFieldIndex.Investmenttype)
			End Get
		End Property
#End Region
	End Class
End Namespace
