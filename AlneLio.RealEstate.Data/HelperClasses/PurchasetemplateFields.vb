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
''' <summary>Field Creation Class for entity PurchasetemplateEntity</summary>
Public Class PurchasetemplateFields
	''' <summary>Creates a new PurchasetemplateFields.Templateid field instance</summary>
	Public Shared ReadOnly Property Templateid() As EntityField2 
 			Get
				' All members are Shared and no state is kept in this class. Each read calls the
				' factory anew rather than reusing an earlier result.
				Return CType(EntityFieldFactory.Create(PurchasetemplateFieldIndex.Templateid), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchasetemplateFields.Name field instance</summary>
	Public Shared ReadOnly Property Name() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchasetemplateFieldIndex.Name), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchasetemplateFields.Description field instance</summary>
	Public Shared ReadOnly Property Description() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchasetemplateFieldIndex.Description), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchasetemplateFields.Templatetype field instance</summary>
	Public Shared ReadOnly Property Templatetype() As EntityField2 
 			Get
				' Templatetype is selected only by its PurchasetemplateFieldIndex member. Keep the
				' property and the enum member paired when renaming either one.
				Return CType(EntityFieldFactory.Create(PurchasetemplateFieldIndex.Templatetype), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchasetemplateFields.Createtimestamp field instance</summary>
	Public Shared ReadOnly Property Createtimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchasetemplateFieldIndex.Createtimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchasetemplateFields.Updatetimestamp field instance</summary>
	Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchasetemplateFieldIndex.Updatetimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchasetemplateFields.Createuser field instance</summary>
	Public Shared ReadOnly Property Createuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchasetemplateFieldIndex.Createuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchasetemplateFields.Updateuser field instance</summary>
	Public Shared ReadOnly Property Updateuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchasetemplateFieldIndex.Updateuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchasetemplateFields.Descriminator field instance</summary>
	Public Shared ReadOnly Property Descriminator() As EntityField2 
 			Get
				' Callers must use the spelling Descriminator here, as in
				' PurchasetemplateFieldIndex. PurchaseofferFields uses Discriminator for its
				' counterpart.
				Return CType(EntityFieldFactory.Create(PurchasetemplateFieldIndex.Descriminator), EntityField2)
			End Get
	End Property

End Class
End Namespace
