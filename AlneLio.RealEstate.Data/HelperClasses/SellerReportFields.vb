Namespace HelperClasses
	''' <summary>Field Creation Class for entity SellerReportEntity</summary>
	Public Class SellerReportFields
		''' <summary>Creates a new SellerReportFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the fieldinfo object for field Reportid</summary>
		Public Shared ReadOnly Property Reportid() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Every getter here passes a SellerReportFieldIndex member only. A field from this
				' class belongs to the report entity, even where the chart and template classes
				' have a property of the same name.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerReportFieldIndex.Reportid)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Name</summary>
		Public Shared ReadOnly Property Name() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerReportFieldIndex.Name)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Description</summary>
		Public Shared ReadOnly Property Description() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerReportFieldIndex.Description)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Reporttype</summary>
		Public Shared ReadOnly Property Reporttype() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Reporttype has its own index, separate from Descriminator, so a filter on one
				' does not narrow by the other.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerReportFieldIndex.Reporttype)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createtimestamp</summary>
		Public Shared ReadOnly Property Createtimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerReportFieldIndex.Createtimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updatetimestamp</summary>
		Public Shared ReadOnly Property Updatetimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerReportFieldIndex.Updatetimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createuser</summary>
		Public Shared ReadOnly Property Createuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerReportFieldIndex.Createuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updateuser</summary>
		Public Shared ReadOnly Property Updateuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerReportFieldIndex.Updateuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Descriminator</summary>
		Public Shared ReadOnly Property Descriminator() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' This uses the Descriminator spelling shared with the chart and template classes,
				' not the Discriminator spelling of the script class.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerReportFieldIndex.Descriminator)
			end get
		End Property
		
	End Class
End Namespace
