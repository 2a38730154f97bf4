Imports System
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses
	''' <summary>Field Creation Class for entity BuyerReportEntity</summary>
	Public Class BuyerReportFields
		''' <summary>Creates a new BuyerReportFields.Reportid field instance</summary>
		Public Shared ReadOnly Property Reportid() As EntityField2
			Get
				' Every property in this class passes only BuyerReportFieldIndex members, which
				' determines the entity each returned field belongs to.
				Return EntityFieldFactory.Create(BuyerReportFieldIndex.Reportid)
			End Get
		End Property
		''' <summary>Creates a new BuyerReportFields.Name field instance</summary>
		Public Shared ReadOnly Property Name() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerReportFieldIndex.Name)
			End Get
		End Property
		''' <summary>Creates a new BuyerReportFields.Description field instance</summary>
		Public Shared ReadOnly Property Description() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerReportFieldIndex.Description)
			End Get
		End Property
		''' <summary>Creates a new BuyerReportFields.Reporttype field instance</summary>
		Public Shared ReadOnly Property Reporttype() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerReportFieldIndex.Reporttype)
			End Get
		End Property
		''' <summary>Creates a new BuyerReportFields.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerReportFieldIndex.Createtimestamp)
			End Get
		End Property
		''' <summary>Creates a new BuyerReportFields.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerReportFieldIndex.Updatetimestamp)
			End Get
		End Property
		''' <summary>Creates a new BuyerReportFields.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerReportFieldIndex.Createuser)
			End Get
		End Property
		''' <summary>Creates a new BuyerReportFields.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerReportFieldIndex.Updateuser)
			End Get
		End Property
		''' <summary>Creates a new BuyerReportFields.Descriminator field instance</summary>
		Public Shared ReadOnly Property Descriminator() As EntityField2
			Get
				' The spelling Descriminator comes from BuyerReportFieldIndex and differs from
				' BuyerofferFields.Discriminator. A query that touches both entities needs each
				' class's own name.
				Return EntityFieldFactory.Create(BuyerReportFieldIndex.Descriminator)
			End Get
		End Property
	End Class

End Namespace
