' Provides the layout entity's three fields, Layoutname, User and Layoutdata, as shared, read-only
' EntityField2 properties. Each one is created on every read by passing one LayoutFieldIndex
' member to EntityFieldFactory.Create.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FactoryClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace HelperClasses
	Public Class LayoutFields
#Region "Class Property Declarations"
		Public Shared ReadOnly Property Layoutname() As EntityField2
			Get
				Return EntityFieldFactory.Create(LayoutFieldIndex.Layoutname)
			End Get
		End Property
		''' <summary>
		''' User is used as the index member's name as it stands, and no keyword brackets are needed
		''' for it.
		''' </summary>
		Public Shared ReadOnly Property User() As EntityField2
			Get
				Return EntityFieldFactory.Create(LayoutFieldIndex.User)
			End Get
		End Property
		Public Shared ReadOnly Property Layoutdata() As EntityField2
			Get
				Return EntityFieldFactory.Create(LayoutFieldIndex.Layoutdata)
			End Get
		End Property
#End Region
	End Class
End Namespace
