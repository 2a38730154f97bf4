' Exposes the four BuyerareaEntity columns as shared read-only EntityField2 properties. Each one
' makes its own EntityFieldFactory.Create call on the matching BuyerareaFieldIndex member, with no
' state and no call order involved.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity BuyerareaEntity
	''' </summary>
	Public Class BuyerareaFields

		''' <summary>
		''' Buyercriteria and Area are the only columns here that are not timestamps. Unlike the
		''' other field classes, this one has no Createuser or Updateuser property.
		''' </summary>
		Public Shared ReadOnly Property Buyercriteria() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerareaFieldIndex.Buyercriteria)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerareaFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerareaFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Area() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerareaFieldIndex.Area)
			End Get
		End Property

	End Class

End Namespace
