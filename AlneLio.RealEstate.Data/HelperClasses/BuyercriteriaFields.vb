Imports System
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses
	''' <summary>Field Creation Class for entity BuyercriteriaEntity</summary>
	Public Class BuyercriteriaFields
		''' <summary>Creates a new BuyercriteriaFields.Propertyid field instance</summary>
		Public Shared ReadOnly Property Propertyid() As EntityField2
			Get
				' Each getter hands its enum member to EntityFieldFactory on every read. This
				' class keeps no fields or cache of its own, so the properties can be read in any
				' order with the same results.
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Propertyid)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Address field instance</summary>
		Public Shared ReadOnly Property Address() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Address)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.City field instance</summary>
		Public Shared ReadOnly Property City() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.City)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.State field instance</summary>
		Public Shared ReadOnly Property State() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.State)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Zip field instance</summary>
		Public Shared ReadOnly Property Zip() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Zip)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.County field instance</summary>
		Public Shared ReadOnly Property County() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.County)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Beds field instance</summary>
		Public Shared ReadOnly Property Beds() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Beds)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Baths field instance</summary>
		Public Shared ReadOnly Property Baths() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Baths)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Totalrooms field instance</summary>
		Public Shared ReadOnly Property Totalrooms() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Totalrooms)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Lotsize field instance</summary>
		Public Shared ReadOnly Property Lotsize() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Lotsize)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Squarefeet field instance</summary>
		Public Shared ReadOnly Property Squarefeet() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Squarefeet)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Garage field instance</summary>
		Public Shared ReadOnly Property Garage() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Garage)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Foundation field instance</summary>
		Public Shared ReadOnly Property Foundation() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Foundation)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Heating field instance</summary>
		Public Shared ReadOnly Property Heating() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Heating)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Cooling field instance</summary>
		Public Shared ReadOnly Property Cooling() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Cooling)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Style field instance</summary>
		Public Shared ReadOnly Property Style() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Style)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Exterior field instance</summary>
		Public Shared ReadOnly Property Exterior() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Exterior)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Yearbuilt field instance</summary>
		Public Shared ReadOnly Property Yearbuilt() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Yearbuilt)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Longitude field instance</summary>
		Public Shared ReadOnly Property Longitude() As EntityField2
			Get
				' Longitude and Latitiude are distinct index members. Swapping the two arguments
				' would still compile and return the other coordinate.
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Longitude)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Latitiude field instance</summary>
		Public Shared ReadOnly Property Latitiude() As EntityField2
			Get
				' The property name follows the spelling of the index member, Latitiude. A rename
				' has to change the enum member, this property and every caller together.
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Latitiude)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Propertytype field instance</summary>
		Public Shared ReadOnly Property Propertytype() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Propertytype)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				' The enum type passed, BuyercriteriaFieldIndex, picks the entity. A getter copied
				' from another field class still compiles if its enum type is left unchanged, but
				' it then returns the other entity's field of the same name.
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Updatetimestamp)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Createtimestamp)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Updateuser)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Createuser)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Insurance field instance</summary>
		Public Shared ReadOnly Property Insurance() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Insurance)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Taxes field instance</summary>
		Public Shared ReadOnly Property Taxes() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Taxes)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Taxassessedvalue field instance</summary>
		Public Shared ReadOnly Property Taxassessedvalue() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Taxassessedvalue)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Salesprice field instance</summary>
		Public Shared ReadOnly Property Salesprice() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Salesprice)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Salesdate field instance</summary>
		Public Shared ReadOnly Property Salesdate() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Salesdate)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Mlsnumber field instance</summary>
		Public Shared ReadOnly Property Mlsnumber() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Mlsnumber)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Daysonmarket field instance</summary>
		Public Shared ReadOnly Property Daysonmarket() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Daysonmarket)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Legal field instance</summary>
		Public Shared ReadOnly Property Legal() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Legal)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Directions field instance</summary>
		Public Shared ReadOnly Property Directions() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Directions)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Listeddate field instance</summary>
		Public Shared ReadOnly Property Listeddate() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Listeddate)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Listedprice field instance</summary>
		Public Shared ReadOnly Property Listedprice() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Listedprice)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.AssessorNumber field instance</summary>
		Public Shared ReadOnly Property AssessorNumber() As EntityField2
			Get
				' Visual Basic ignores case in names, so the mixed casing of AssessorNumber has no
				' effect on which index member is matched.
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.AssessorNumber)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Fmv field instance</summary>
		Public Shared ReadOnly Property Fmv() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Fmv)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Area field instance</summary>
		Public Shared ReadOnly Property Area() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Area)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Buyer field instance</summary>
		Public Shared ReadOnly Property Buyer() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Buyer)
			End Get
		End Property
		''' <summary>Creates a new BuyercriteriaFields.Buyercriteriaid field instance</summary>
		Public Shared ReadOnly Property Buyercriteriaid() As EntityField2
			Get
				' Buyercriteriaid sits at the end of the class. The position of a property here
				' carries no meaning, since each getter is looked up by its enum member alone.
				Return EntityFieldFactory.Create(BuyercriteriaFieldIndex.Buyercriteriaid)
			End Get
		End Property
	End Class

End Namespace
