' Supplies LLBLGen Pro EntityField2 objects for the BuyerChartEntity columns, one shared read-only
' property per BuyerChartFieldIndex member. Each property is a separate EntityFieldFactory.Create
' call, and no state is kept between reads.
Imports System

Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity BuyerChartEntity
	''' </summary>
	Public Class BuyerChartFields

		''' <summary>
		''' Unlike BirdogFields and BuyerFields, this class starts at Chartid. It shares only the
		''' timestamp and user columns with them, and here they come in the order Createtimestamp,
		''' Updatetimestamp, Createuser, Updateuser.
		''' </summary>
		Public Shared ReadOnly Property Chartid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerChartFieldIndex.Chartid)
			End Get
		End Property
		Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerChartFieldIndex.Name)
			End Get
		End Property
		Public Shared ReadOnly Property Description() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerChartFieldIndex.Description)
			End Get
		End Property
		''' <summary>
		''' Charttype and Descriminator are exposed as plain fields. This class puts no limit on
		''' their values and does not interpret them.
		''' </summary>
		Public Shared ReadOnly Property Charttype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerChartFieldIndex.Charttype)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerChartFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerChartFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerChartFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerChartFieldIndex.Updateuser)
			End Get
		End Property
		''' <summary>
		''' Descriminator is spelled as in BuyerChartFieldIndex, which differs from
		''' BuyerFields.Discriminator. Code that refers to both fields by name must use each
		''' spelling.
		''' </summary>
		Public Shared ReadOnly Property Descriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerChartFieldIndex.Descriminator)
			End Get
		End Property

	End Class

End Namespace
