Namespace HelperClasses
	''' <summary>Field Creation Class for entity SellingtemplateEntity</summary>
	Public Class SellingtemplateFields
		''' <summary>Creates a new SellingtemplateFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the fieldinfo object for field Templateid</summary>
		Public Shared ReadOnly Property Templateid() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Every getter here passes a SellingtemplateFieldIndex member only. Fields from
				' this class apply to the template entity, even where the chart and report classes
				' have a property of the same name.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellingtemplateFieldIndex.Templateid)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Name</summary>
		Public Shared ReadOnly Property Name() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellingtemplateFieldIndex.Name)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Description</summary>
		Public Shared ReadOnly Property Description() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellingtemplateFieldIndex.Description)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Templatetype</summary>
		Public Shared ReadOnly Property Templatetype() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Templatetype has its own index, separate from Descriminator, so filtering by one
				' leaves the other unconstrained.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellingtemplateFieldIndex.Templatetype)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createtimestamp</summary>
		Public Shared ReadOnly Property Createtimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellingtemplateFieldIndex.Createtimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updatetimestamp</summary>
		Public Shared ReadOnly Property Updatetimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellingtemplateFieldIndex.Updatetimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createuser</summary>
		Public Shared ReadOnly Property Createuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellingtemplateFieldIndex.Createuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updateuser</summary>
		Public Shared ReadOnly Property Updateuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellingtemplateFieldIndex.Updateuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Descriminator</summary>
		Public Shared ReadOnly Property Descriminator() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' This uses the Descriminator spelling shared with the chart and report classes,
				' not the script class's Discriminator.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellingtemplateFieldIndex.Descriminator)
			end get
		End Property
		
	End Class
End Namespace
