Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses



Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity MarketingEntity
	''' </summary>
	Public  Class MarketingFields

		''' <summary>
		''' Creates a new MarketingFields.Marketingid field instance
		''' </summary>
		Public Shared ReadOnly Property Marketingid() As EntityField2 
			Get
				' Every property is Shared ReadOnly, so callers write MarketingFields.Marketingid
				' directly, and each read runs the factory call below.
				Return CType(EntityFieldFactory.Create(MarketingFieldIndex.Marketingid),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MarketingFields.Marketingname field instance
		''' </summary>
		Public Shared ReadOnly Property Marketingname() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MarketingFieldIndex.Marketingname),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MarketingFields.Campaignprice field instance
		''' </summary>
		Public Shared ReadOnly Property Campaignprice() As EntityField2 
			Get
				' Campaignprice comes back as a plain EntityField2; the cast does not check the
				' column's numeric type, so a mismatched comparison value is not caught at this
				' point.
				Return CType(EntityFieldFactory.Create(MarketingFieldIndex.Campaignprice),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MarketingFields.Updateuser field instance
		''' </summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MarketingFieldIndex.Updateuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MarketingFields.Createuser field instance
		''' </summary>
		Public Shared ReadOnly Property Createuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MarketingFieldIndex.Createuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MarketingFields.Updatetimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MarketingFieldIndex.Updatetimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MarketingFields.Createtimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2 
			Get
				' An InvalidCastException from the cast would come up on the first read of this
				' property, not at class load.
				Return CType(EntityFieldFactory.Create(MarketingFieldIndex.Createtimestamp),EntityField2)
			End Get
		End Property


	End Class

End Namespace
