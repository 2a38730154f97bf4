Namespace HelperClasses
	''' <summary>Field Creation Class for entity SellerChartEntity</summary>
	Public Class SellerChartFields
		''' <summary>Creates a new SellerChartFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the fieldinfo object for field Chartid</summary>
		Public Shared ReadOnly Property Chartid() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Every getter here passes a SellerChartFieldIndex member only. Name, Description
				' and the timestamp and user fields from this class belong to the chart entity and
				' cannot stand in for the same-named fields in the seller, report or template
				' classes.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerChartFieldIndex.Chartid)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Name</summary>
		Public Shared ReadOnly Property Name() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerChartFieldIndex.Name)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Description</summary>
		Public Shared ReadOnly Property Description() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerChartFieldIndex.Description)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Charttype</summary>
		Public Shared ReadOnly Property Charttype() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerChartFieldIndex.Charttype)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createtimestamp</summary>
		Public Shared ReadOnly Property Createtimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerChartFieldIndex.Createtimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updatetimestamp</summary>
		Public Shared ReadOnly Property Updatetimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerChartFieldIndex.Updatetimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createuser</summary>
		Public Shared ReadOnly Property Createuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerChartFieldIndex.Createuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updateuser</summary>
		Public Shared ReadOnly Property Updateuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerChartFieldIndex.Updateuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Descriminator</summary>
		Public Shared ReadOnly Property Descriminator() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' This field is spelled Descriminator here and in the report and template classes,
				' while the script class uses Discriminator. Code that picks these fields by name
				' must use each class's own spelling.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerChartFieldIndex.Descriminator)
			end get
		End Property
		
	End Class
End Namespace
