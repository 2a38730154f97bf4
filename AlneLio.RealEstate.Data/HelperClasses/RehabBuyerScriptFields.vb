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
''' <summary>Field Creation Class for entity RehabBuyerScriptEntity</summary>
Public Class RehabBuyerScriptFields
	''' <summary>Creates a new RehabBuyerScriptFields.Scriptid field instance</summary>
	Public Shared ReadOnly Property Scriptid() As EntityField2 
 			Get
				' CType throws InvalidCastException if the factory returns something other than an
				' EntityField2. A Nothing result comes back as Nothing instead of raising an
				' error.
				Return CType(EntityFieldFactory.Create(RehabBuyerScriptFieldIndex.Scriptid), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabBuyerScriptFields.Scriptname field instance</summary>
	Public Shared ReadOnly Property Scriptname() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabBuyerScriptFieldIndex.Scriptname), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabBuyerScriptFields.Createtimestamp field instance</summary>
	Public Shared ReadOnly Property Createtimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabBuyerScriptFieldIndex.Createtimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabBuyerScriptFields.Updatetimestamp field instance</summary>
	Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabBuyerScriptFieldIndex.Updatetimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabBuyerScriptFields.Createuser field instance</summary>
	Public Shared ReadOnly Property Createuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabBuyerScriptFieldIndex.Createuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabBuyerScriptFields.Updateuser field instance</summary>
	Public Shared ReadOnly Property Updateuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabBuyerScriptFieldIndex.Updateuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabBuyerScriptFields.Category field instance</summary>
	Public Shared ReadOnly Property Category() As EntityField2 
 			Get
				' Category is declared after the audit fields. Declaration order does not matter,
				' because each accessor names its RehabBuyerScriptFieldIndex member directly.
				Return CType(EntityFieldFactory.Create(RehabBuyerScriptFieldIndex.Category), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabBuyerScriptFields.Discriminator field instance</summary>
	Public Shared ReadOnly Property Discriminator() As EntityField2 
 			Get
				' Callers must use the spelling Discriminator here, as in
				' RehabBuyerScriptFieldIndex. RehabReportFields spells its counterpart
				' Descriminator.
				Return CType(EntityFieldFactory.Create(RehabBuyerScriptFieldIndex.Discriminator), EntityField2)
			End Get
	End Property

End Class
End Namespace
