' Provides the employment entity's fields as shared, read-only EntityField2 properties that
' LLBLGen Pro adapter code can use to build predicates, sort clauses and field lists. Each getter
' passes one EmploymentFieldIndex member to EntityFieldFactory.Create and returns whatever the
' factory gives back. The class holds no state and caches nothing. Every property read calls the
' factory again, and the properties can be read in any order.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FactoryClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace HelperClasses
	''' <summary>
	''' Declares only shared properties, so callers never need an instance of the class to reach a
	''' field.
	''' </summary>
	Public Class EmploymentFields
#Region "Class Property Declarations"
		''' <summary>
		''' The property name and the EmploymentFieldIndex member are paired only by this call. A
		''' field added to or renamed in the index needs a matching property here.
		''' </summary>
		Public Shared ReadOnly Property Employmentid() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Employmentid)
			End Get
		End Property
		Public Shared ReadOnly Property Companyname() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Companyname)
			End Get
		End Property
		Public Shared ReadOnly Property Address() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Address)
			End Get
		End Property
		Public Shared ReadOnly Property City() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.City)
			End Get
		End Property
		Public Shared ReadOnly Property State() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.State)
			End Get
		End Property
		Public Shared ReadOnly Property Zip() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Zip)
			End Get
		End Property
		Public Shared ReadOnly Property Phone() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Phone)
			End Get
		End Property
		Public Shared ReadOnly Property Fax() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Fax)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Updateuser)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Startdate() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Startdate)
			End Get
		End Property
		Public Shared ReadOnly Property Enddate() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Enddate)
			End Get
		End Property
		''' <summary>
		''' The value type and column behind Monthlyincome come from the factory's definition for
		''' this index member, not from anything in this getter.
		''' </summary>
		Public Shared ReadOnly Property Monthlyincome() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Monthlyincome)
			End Get
		End Property
		Public Shared ReadOnly Property Position() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Position)
			End Get
		End Property
		Public Shared ReadOnly Property ContactId() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.ContactId)
			End Get
		End Property
		''' <summary>
		''' Yearsemployed is fetched through the factory like every other field here, and nothing in
		''' this class derives it from Startdate or Enddate.
		''' </summary>
		Public Shared ReadOnly Property Yearsemployed() As EntityField2
			Get
				Return EntityFieldFactory.Create(EmploymentFieldIndex.Yearsemployed)
			End Get
		End Property
#End Region
	End Class
End Namespace
