Imports System
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.InheritanceInfoProviders
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
''' <summary>Field Creation Class for entity PropertytrusteeEntity</summary>
Public Class PropertytrusteeFields
	''' <summary>Creates a new PropertytrusteeFields.Trustee field instance</summary>
	Public Shared ReadOnly Property Trustee() As EntityField2 
 			Get
				' CType throws InvalidCastException when the factory result is not an
				' EntityField2. A Nothing result passes through as Nothing rather than failing
				' here.
				Return CType(EntityFieldFactory.Create(PropertytrusteeFieldIndex.Trustee), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertytrusteeFields.Propertyid field instance</summary>
	Public Shared ReadOnly Property Propertyid() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertytrusteeFieldIndex.Propertyid), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertytrusteeFields.Trustname field instance</summary>
	Public Shared ReadOnly Property Trustname() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertytrusteeFieldIndex.Trustname), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertytrusteeFields.Createtimestamp field instance</summary>
	Public Shared ReadOnly Property Createtimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertytrusteeFieldIndex.Createtimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertytrusteeFields.Updatetimestamp field instance</summary>
	Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertytrusteeFieldIndex.Updatetimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertytrusteeFields.Updateuser field instance</summary>
	Public Shared ReadOnly Property Updateuser() As EntityField2 
 			Get
				' Updateuser is declared before Createuser here. Declaration order has no effect,
				' because each property picks its field only by its PropertytrusteeFieldIndex
				' member.
				Return CType(EntityFieldFactory.Create(PropertytrusteeFieldIndex.Updateuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertytrusteeFields.Createuser field instance</summary>
	Public Shared ReadOnly Property Createuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertytrusteeFieldIndex.Createuser), EntityField2)
			End Get
	End Property

End Class
End Namespace
