Namespace HelperClasses
	''' <summary>Field Creation Class for entity SellerEntity</summary>
	Public Class SellerFields
		''' <summary>Creates a new SellerFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the fieldinfo object for field Contactid</summary>
		Public Shared ReadOnly Property Contactid() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' This class holds no state, and every read calls the factory again, so two reads
				' of one property make two separate calls. Code that needs the same field object
				' in several predicates should keep the returned value. The factory path is
				' written in full so the line resolves without any Imports.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Contactid)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Name</summary>
		Public Shared ReadOnly Property Name() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Name has its own index, separate from Firstname and Lastname, so a filter on
				' Name does not test the split name fields, and the reverse is also true.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Name)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Address</summary>
		Public Shared ReadOnly Property Address() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Address)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field City</summary>
		Public Shared ReadOnly Property City() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.City)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field State</summary>
		Public Shared ReadOnly Property State() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.State)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Zip</summary>
		Public Shared ReadOnly Property Zip() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Zip)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field County</summary>
		Public Shared ReadOnly Property County() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.County)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Phone</summary>
		Public Shared ReadOnly Property Phone() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Phone)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Fax</summary>
		Public Shared ReadOnly Property Fax() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Fax)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Workphone</summary>
		Public Shared ReadOnly Property Workphone() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Workphone)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Mobile</summary>
		Public Shared ReadOnly Property Mobile() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Mobile)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Email</summary>
		Public Shared ReadOnly Property Email() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Email)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updatetimestamp</summary>
		Public Shared ReadOnly Property Updatetimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' The order of properties in this class sets no position. Each getter's field
				' comes only from the enum member it passes, so moving properties changes nothing,
				' but passing a different member returns a different field.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Updatetimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createtimestamp</summary>
		Public Shared ReadOnly Property Createtimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Createtimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updateuser</summary>
		Public Shared ReadOnly Property Updateuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Updateuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createuser</summary>
		Public Shared ReadOnly Property Createuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Createuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Firstname</summary>
		Public Shared ReadOnly Property Firstname() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Each property name matches the enum member it passes. Renaming a member in
				' SellerFieldIndex breaks this getter at compile time until the two match again.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Firstname)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Lastname</summary>
		Public Shared ReadOnly Property Lastname() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Lastname)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Website</summary>
		Public Shared ReadOnly Property Website() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Website)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Marketing</summary>
		Public Shared ReadOnly Property Marketing() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Marketing)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Sellerid</summary>
		Public Shared ReadOnly Property Sellerid() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Sellerid and Contactid are distinct indexes, so a predicate on one says nothing
				' about the other.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Sellerid)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Leadtype</summary>
		Public Shared ReadOnly Property Leadtype() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Leadtype)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Status</summary>
		Public Shared ReadOnly Property Status() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Status)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Sellingreason</summary>
		Public Shared ReadOnly Property Sellingreason() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Sellingreason)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Calldate</summary>
		Public Shared ReadOnly Property Calldate() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Calldate)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Sellby</summary>
		Public Shared ReadOnly Property Sellby() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.Sellby)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Module</summary>
		Public Shared ReadOnly Property [Module]() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Module is a reserved word in Visual Basic, so both the property and the enum
				' member need square brackets. Removing either one stops the file from compiling.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerFieldIndex.[Module])
			end get
		End Property
		
	End Class
End Namespace
