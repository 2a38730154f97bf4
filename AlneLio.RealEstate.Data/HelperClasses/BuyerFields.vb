' Supplies the LLBLGen Pro EntityField2 objects that queries against BuyerEntity use, one shared
' read-only property per BuyerFieldIndex member. Each Get passes its own enum member to
' EntityFieldFactory.Create and returns the result directly. Nothing is cached, so no call order
' is needed and each read reaches the factory again. The first twenty properties, Contactid
' through Marketing, repeat BirdogFields name for name and in the same order, and Buyerid onward
' belong to this entity only. Like-named properties in BirdogFields pass a different enum, so the
' two are not interchangeable when building a Buyer query.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity BuyerEntity
	''' </summary>
	Public Class BuyerFields

		''' <summary>
		''' Contactid begins the block shared by name with BirdogFields. Each property here passes a
		''' BuyerFieldIndex member, so renaming or reordering one class leaves the other unchanged.
		''' </summary>
		Public Shared ReadOnly Property Contactid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Contactid)
			End Get
		End Property
		Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Name)
			End Get
		End Property
		Public Shared ReadOnly Property Address() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Address)
			End Get
		End Property
		Public Shared ReadOnly Property City() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.City)
			End Get
		End Property
		Public Shared ReadOnly Property State() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.State)
			End Get
		End Property
		Public Shared ReadOnly Property Zip() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Zip)
			End Get
		End Property
		Public Shared ReadOnly Property County() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.County)
			End Get
		End Property
		''' <summary>
		''' Phone, Fax, Workphone and Mobile are four separate indexes. A search across every number
		''' needs one predicate per field, combined with OR.
		''' </summary>
		Public Shared ReadOnly Property Phone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Phone)
			End Get
		End Property
		Public Shared ReadOnly Property Fax() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Fax)
			End Get
		End Property
		Public Shared ReadOnly Property Workphone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Workphone)
			End Get
		End Property
		Public Shared ReadOnly Property Mobile() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Mobile)
			End Get
		End Property
		Public Shared ReadOnly Property Email() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Email)
			End Get
		End Property
		''' <summary>
		''' The timestamp and user properties come in the same order as in BirdogFields: update
		''' before create for timestamps, then Updateuser before Createuser.
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Updateuser)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Firstname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Firstname)
			End Get
		End Property
		Public Shared ReadOnly Property Lastname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Lastname)
			End Get
		End Property
		Public Shared ReadOnly Property Website() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Website)
			End Get
		End Property
		Public Shared ReadOnly Property Marketing() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Marketing)
			End Get
		End Property
		''' <summary>
		''' Buyerid starts the columns found only on BuyerEntity. Like the rest, each is just an
		''' index passed to the factory, and this class does no type, range or null checks on the
		''' values those columns hold.
		''' </summary>
		Public Shared ReadOnly Property Buyerid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Buyerid)
			End Get
		End Property
		Public Shared ReadOnly Property Pricerange() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Pricerange)
			End Get
		End Property
		Public Shared ReadOnly Property Downpayment() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Downpayment)
			End Get
		End Property
		Public Shared ReadOnly Property Socialsecurity() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Socialsecurity)
			End Get
		End Property
		''' <summary>
		''' Creditscore, Monthlyincome and Monthlypayment are plain fields. Any comparison between
		''' them, such as payment against income, has to be built by the caller from two separate
		''' fields.
		''' </summary>
		Public Shared ReadOnly Property Creditscore() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Creditscore)
			End Get
		End Property
		''' <summary>
		''' Fundingtype, Incometype, Leadtype and Worktype are exposed the same way as every other
		''' column. This class does not limit or interpret their allowed values.
		''' </summary>
		Public Shared ReadOnly Property Fundingtype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Fundingtype)
			End Get
		End Property
		Public Shared ReadOnly Property Monthlyincome() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Monthlyincome)
			End Get
		End Property
		Public Shared ReadOnly Property Monthlypayment() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Monthlypayment)
			End Get
		End Property
		Public Shared ReadOnly Property Incometype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Incometype)
			End Get
		End Property
		Public Shared ReadOnly Property Leadtype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Leadtype)
			End Get
		End Property
		Public Shared ReadOnly Property Companyname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Companyname)
			End Get
		End Property
		''' <summary>
		''' Mincashflow, Propertyamount and Minimumprofit are separate fields. A filter on more than
		''' one of them needs one predicate per field.
		''' </summary>
		Public Shared ReadOnly Property Mincashflow() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Mincashflow)
			End Get
		End Property
		Public Shared ReadOnly Property Propertyamount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Propertyamount)
			End Get
		End Property
		''' <summary>
		''' Moveindate is returned like the others. Date comparisons against it depend on the column
		''' type the factory assigns, not on anything in this class.
		''' </summary>
		Public Shared ReadOnly Property Moveindate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Moveindate)
			End Get
		End Property
		Public Shared ReadOnly Property Worktype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Worktype)
			End Get
		End Property
		Public Shared ReadOnly Property Minimumprofit() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Minimumprofit)
			End Get
		End Property
		''' <summary>
		''' Discriminator closes the list. Its property name must stay in step with
		''' BuyerFieldIndex.Discriminator, because that enum member is what selects the column.
		''' </summary>
		Public Shared ReadOnly Property Discriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerFieldIndex.Discriminator)
			End Get
		End Property

	End Class

End Namespace
