' Provides the HardMoneyScript entity's fields as shared, read-only EntityField2 properties for
' LLBLGen Pro adapter code. Each one is obtained on every read by passing one
' HardMoneyScriptFieldIndex member to EntityFieldFactory.Create.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FactoryClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace HelperClasses
	Public Class HardMoneyScriptFields
#Region "Class Property Declarations"
		''' <summary>
		''' Nothing is cached between reads, so no setup or call order is needed before using this
		''' or the other getters.
		''' </summary>
		Public Shared ReadOnly Property Scriptid() As EntityField2
			Get
				Return EntityFieldFactory.Create(HardMoneyScriptFieldIndex.Scriptid)
			End Get
		End Property
		Public Shared ReadOnly Property Scriptname() As EntityField2
			Get
				Return EntityFieldFactory.Create(HardMoneyScriptFieldIndex.Scriptname)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(HardMoneyScriptFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(HardMoneyScriptFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(HardMoneyScriptFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(HardMoneyScriptFieldIndex.Updateuser)
			End Get
		End Property
		Public Shared ReadOnly Property Category() As EntityField2
			Get
				Return EntityFieldFactory.Create(HardMoneyScriptFieldIndex.Category)
			End Get
		End Property
		''' <summary>
		''' Discriminator is only handed to the factory here. The values it holds are set by the
		''' field definition behind HardMoneyScriptFieldIndex.Discriminator.
		''' </summary>
		Public Shared ReadOnly Property Discriminator() As EntityField2
			Get
				Return EntityFieldFactory.Create(HardMoneyScriptFieldIndex.Discriminator)
			End Get
		End Property
#End Region
	End Class
End Namespace
