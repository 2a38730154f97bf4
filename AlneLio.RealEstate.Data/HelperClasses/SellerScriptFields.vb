Namespace HelperClasses
	''' <summary>Field Creation Class for entity SellerScriptEntity</summary>
	Public Class SellerScriptFields
		''' <summary>Creates a new SellerScriptFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the fieldinfo object for field Scriptid</summary>
		Public Shared ReadOnly Property Scriptid() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Every getter here passes a SellerScriptFieldIndex member only. Scriptname is
				' this class's name field, and no property here is called Name.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerScriptFieldIndex.Scriptid)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Scriptname</summary>
		Public Shared ReadOnly Property Scriptname() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerScriptFieldIndex.Scriptname)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createtimestamp</summary>
		Public Shared ReadOnly Property Createtimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerScriptFieldIndex.Createtimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updatetimestamp</summary>
		Public Shared ReadOnly Property Updatetimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerScriptFieldIndex.Updatetimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createuser</summary>
		Public Shared ReadOnly Property Createuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerScriptFieldIndex.Createuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updateuser</summary>
		Public Shared ReadOnly Property Updateuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerScriptFieldIndex.Updateuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Category</summary>
		Public Shared ReadOnly Property Category() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Category and Discriminator are separate indexes, so a predicate on one does not
				' filter by the other.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerScriptFieldIndex.Category)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Discriminator</summary>
		Public Shared ReadOnly Property Discriminator() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' This field is spelled Discriminator, unlike Descriminator in the chart, report
				' and template classes. A shared helper that reaches these fields by name cannot
				' use one spelling for all four.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(SellerScriptFieldIndex.Discriminator)
			end get
		End Property
		
	End Class
End Namespace
