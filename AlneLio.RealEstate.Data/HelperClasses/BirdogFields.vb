' Exposes the columns of BirdogEntity as shared, read-only properties, each returning an LLBLGen
' Pro EntityField2 built by EntityFieldFactory.Create from the matching BirdogFieldIndex member.
' The class holds no fields and caches nothing, so every property read is its own factory call and
' callers may read the properties in any order. Query code uses these fields in LLBLGen
' predicates, sort clauses and projections when it filters or reads Birdog rows.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity BirdogEntity
	''' </summary>
	Public Class BirdogFields

		''' <summary>
		''' Each property name matches the BirdogFieldIndex member it passes. The index alone
		''' decides which column comes back, so a property passing the wrong member would return
		''' another column under the right name.
		''' </summary>
		Public Shared ReadOnly Property Contactid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				' The factory runs on every Get, so reading Contactid twice makes two calls. Keep
				' the result in a local when one field is reused within a single query.
				Return EntityFieldFactory.Create(BirdogFieldIndex.Contactid)
			End Get
		End Property
		Public Shared ReadOnly Property Name() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Name)
			End Get
		End Property
		Public Shared ReadOnly Property Address() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Address)
			End Get
		End Property
		Public Shared ReadOnly Property City() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.City)
			End Get
		End Property
		Public Shared ReadOnly Property State() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.State)
			End Get
		End Property
		Public Shared ReadOnly Property Zip() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Zip)
			End Get
		End Property
		Public Shared ReadOnly Property County() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.County)
			End Get
		End Property
		Public Shared ReadOnly Property Phone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Phone)
			End Get
		End Property
		Public Shared ReadOnly Property Fax() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Fax)
			End Get
		End Property
		Public Shared ReadOnly Property Workphone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Workphone)
			End Get
		End Property
		Public Shared ReadOnly Property Mobile() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Mobile)
			End Get
		End Property
		Public Shared ReadOnly Property Email() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Email)
			End Get
		End Property
		''' <summary>
		''' Updatetimestamp, Createtimestamp, Updateuser and Createuser appear under the same names
		''' in BuyerFields and BuyerChartFields. BuyerareaFields has only the two timestamps.
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Updateuser)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Createuser)
			End Get
		End Property
		''' <summary>
		''' Firstname and Lastname are indexes separate from Name, so a predicate on Name covers
		''' neither of them.
		''' </summary>
		Public Shared ReadOnly Property Firstname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Firstname)
			End Get
		End Property
		Public Shared ReadOnly Property Lastname() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Lastname)
			End Get
		End Property
		Public Shared ReadOnly Property Website() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Website)
			End Get
		End Property
		Public Shared ReadOnly Property Marketing() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Marketing)
			End Get
		End Property
		''' <summary>
		''' Birdogid, Repid and Reppassword are the only properties here that BuyerFields lacks. The
		''' twenty before them, Contactid through Marketing, appear in BuyerFields in the same
		''' order.
		''' </summary>
		Public Shared ReadOnly Property Birdogid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Birdogid)
			End Get
		End Property
		Public Shared ReadOnly Property Repid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Repid)
			End Get
		End Property
		Public Shared ReadOnly Property Reppassword() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
				Return EntityFieldFactory.Create(BirdogFieldIndex.Reppassword)
			End Get
		End Property

	End Class

End Namespace
