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
''' <summary>Field Creation Class for entity RehabReportEntity</summary>
Public Class RehabReportFields
	''' <summary>Creates a new RehabReportFields.Reportid field instance</summary>
	Public Shared ReadOnly Property Reportid() As EntityField2 
 			Get
				' This class has the same member names as PropertyReportFields, but every accessor
				' here passes a RehabReportFieldIndex member. Same-named properties of the two
				' classes therefore select fields from different enums.
				Return CType(EntityFieldFactory.Create(RehabReportFieldIndex.Reportid), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabReportFields.Name field instance</summary>
	Public Shared ReadOnly Property Name() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabReportFieldIndex.Name), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabReportFields.Description field instance</summary>
	Public Shared ReadOnly Property Description() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabReportFieldIndex.Description), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabReportFields.Reporttype field instance</summary>
	Public Shared ReadOnly Property Reporttype() As EntityField2 
 			Get
				' Reporttype is chosen only by its enum member, never by the property name. A
				' rename must keep the pairing with RehabReportFieldIndex.Reporttype.
				Return CType(EntityFieldFactory.Create(RehabReportFieldIndex.Reporttype), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabReportFields.Createtimestamp field instance</summary>
	Public Shared ReadOnly Property Createtimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabReportFieldIndex.Createtimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabReportFields.Updatetimestamp field instance</summary>
	Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabReportFieldIndex.Updatetimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabReportFields.Createuser field instance</summary>
	Public Shared ReadOnly Property Createuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabReportFieldIndex.Createuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabReportFields.Updateuser field instance</summary>
	Public Shared ReadOnly Property Updateuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(RehabReportFieldIndex.Updateuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new RehabReportFields.Descriminator field instance</summary>
	Public Shared ReadOnly Property Descriminator() As EntityField2 
 			Get
				' Callers must use the spelling Descriminator here, as in RehabReportFieldIndex.
				' RehabBuyerScriptFields uses Discriminator.
				Return CType(EntityFieldFactory.Create(RehabReportFieldIndex.Descriminator), EntityField2)
			End Get
	End Property

End Class
End Namespace
