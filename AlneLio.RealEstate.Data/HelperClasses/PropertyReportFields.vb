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
''' <summary>Field Creation Class for entity PropertyReportEntity</summary>
Public Class PropertyReportFields
	''' <summary>Creates a new PropertyReportFields.Reportid field instance</summary>
	Public Shared ReadOnly Property Reportid() As EntityField2 
 			Get
				' Every member is Shared and nothing is stored in the class, so an instance
				' carries no state. Each read calls EntityFieldFactory again rather than returning
				' a cached field.
				Return CType(EntityFieldFactory.Create(PropertyReportFieldIndex.Reportid), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertyReportFields.Name field instance</summary>
	Public Shared ReadOnly Property Name() As EntityField2 
 			Get
				' The enum member passed to the factory selects the column, and the property name
				' plays no part. A renamed property must keep its PropertyReportFieldIndex member.
				Return CType(EntityFieldFactory.Create(PropertyReportFieldIndex.Name), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertyReportFields.Description field instance</summary>
	Public Shared ReadOnly Property Description() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertyReportFieldIndex.Description), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertyReportFields.Reporttype field instance</summary>
	Public Shared ReadOnly Property Reporttype() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertyReportFieldIndex.Reporttype), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertyReportFields.Createtimestamp field instance</summary>
	Public Shared ReadOnly Property Createtimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertyReportFieldIndex.Createtimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertyReportFields.Updatetimestamp field instance</summary>
	Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertyReportFieldIndex.Updatetimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertyReportFields.Createuser field instance</summary>
	Public Shared ReadOnly Property Createuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertyReportFieldIndex.Createuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertyReportFields.Updateuser field instance</summary>
	Public Shared ReadOnly Property Updateuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PropertyReportFieldIndex.Updateuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PropertyReportFields.Descriminator field instance</summary>
	Public Shared ReadOnly Property Descriminator() As EntityField2 
 			Get
				' Callers must use the spelling Descriminator here, as in
				' PropertyReportFieldIndex. PurchaseofferFields and RehabBuyerScriptFields spell
				' theirs Discriminator.
				Return CType(EntityFieldFactory.Create(PropertyReportFieldIndex.Descriminator), EntityField2)
			End Get
	End Property

End Class
End Namespace
