Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FactoryClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace HelperClasses
	''' <summary>
	''' Shared, read-only accessors for landlord/buyer script fields. The members match
	''' HardMoneyScriptFields, but each getter uses LandlordBuyerScriptFieldIndex, so fields are not
	''' interchangeable between the two classes.
	''' </summary>
	Public Class LandlordBuyerScriptFields
#Region "Class Property Declarations"
		''' <summary>
		''' Scriptid calls the factory on every read and caches no field in this class, so each
		''' access is a new factory call.
		''' </summary>
		Public Shared ReadOnly Property Scriptid() As EntityField2
			Get
				' Only the LandlordBuyerScriptFieldIndex member passed here ties this property to
				' its field; changing the property name without the index, or the index without
				' the name, leaves the two disagreeing.
				Return EntityFieldFactory.Create(LandlordBuyerScriptFieldIndex.Scriptid)
			End Get
		End Property
		Public Shared ReadOnly Property Scriptname() As EntityField2
			Get
				Return EntityFieldFactory.Create(LandlordBuyerScriptFieldIndex.Scriptname)
			End Get
		End Property
		''' <summary>
		''' Createtimestamp and Updatetimestamp pass different index members, so they give two
		''' distinct fields even though their getters differ only in that argument.
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(LandlordBuyerScriptFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(LandlordBuyerScriptFieldIndex.Updatetimestamp)
			End Get
		End Property
		''' <summary>
		''' Createuser and Updateuser follow the same pattern, each getter passing its own index
		''' member to the factory.
		''' </summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(LandlordBuyerScriptFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(LandlordBuyerScriptFieldIndex.Updateuser)
			End Get
		End Property
		''' <summary>
		''' Category goes through the factory like the other properties here, with no filtering or
		''' default value added.
		''' </summary>
		Public Shared ReadOnly Property Category() As EntityField2
			Get
				Return EntityFieldFactory.Create(LandlordBuyerScriptFieldIndex.Category)
			End Get
		End Property
		''' <summary>
		''' Spelled Discriminator, as in EstimateFields and HardMoneyScriptFields.
		''' </summary>
		Public Shared ReadOnly Property Discriminator() As EntityField2
			Get
				' The index member is passed unchanged, the same way as in the other seven
				' getters.
				Return EntityFieldFactory.Create(LandlordBuyerScriptFieldIndex.Discriminator)
			End Get
		End Property
#End Region
	End Class
End Namespace
