' Provides the estimate entity's fields as shared, read-only EntityField2 properties for LLBLGen
' Pro adapter code. Each getter forwards one EstimateFieldIndex member to
' EntityFieldFactory.Create. Because nothing is stored, every read goes back to the factory.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FactoryClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace HelperClasses
	Public Class EstimateFields
#Region "Class Property Declarations"
		''' <summary>
		''' Each read makes a fresh factory call. Code that changes a returned field, such as
		''' setting an alias on it, should keep that value rather than read the property again.
		''' </summary>
		Public Shared ReadOnly Property Estimateid() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Estimateid)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Updateuser)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Estimatename() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Estimatename)
			End Get
		End Property
		Public Shared ReadOnly Property Action() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Action)
			End Get
		End Property
		Public Shared ReadOnly Property Estimatetype() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Estimatetype)
			End Get
		End Property
		Public Shared ReadOnly Property Amount() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Amount)
			End Get
		End Property
		''' <summary>
		''' Discriminator is exposed like any other field here. Its values and meaning come from the
		''' factory's field definition, not from this getter.
		''' </summary>
		Public Shared ReadOnly Property Discriminator() As EntityField2
			Get
				Return EntityFieldFactory.Create(EstimateFieldIndex.Discriminator)
			End Get
		End Property
#End Region
	End Class
End Namespace
