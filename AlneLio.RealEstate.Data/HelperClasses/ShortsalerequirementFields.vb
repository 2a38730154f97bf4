Namespace HelperClasses
	''' <summary>Field Creation Class for entity ShortsalerequirementEntity</summary>
	Public Class ShortsalerequirementFields
		''' <summary>Creates a new ShortsalerequirementFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the fieldinfo object for field Requirementname</summary>
		Public Shared ReadOnly Property Requirementname() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' ShortsaleformFields also has a Requirementname property. This one goes through
				' the requirement enum, so a predicate built from it applies to the requirement
				' entity; the two cannot replace each other in a filter.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalerequirementFieldIndex.Requirementname)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Description</summary>
		Public Shared ReadOnly Property Description() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalerequirementFieldIndex.Description)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Shortsalerequirementid</summary>
		Public Shared ReadOnly Property Shortsalerequirementid() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Shortsalerequirementid and Requirementname are separate indexes, so a predicate
				' on one does not match on the other.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalerequirementFieldIndex.Shortsalerequirementid)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Lender</summary>
		Public Shared ReadOnly Property Lender() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Lender and Filelocation each have their own index; a filter on one leaves the
				' other unconstrained.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalerequirementFieldIndex.Lender)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Filelocation</summary>
		Public Shared ReadOnly Property Filelocation() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalerequirementFieldIndex.Filelocation)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createtimestamp</summary>
		Public Shared ReadOnly Property Createtimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalerequirementFieldIndex.Createtimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updatetimestamp</summary>
		Public Shared ReadOnly Property Updatetimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalerequirementFieldIndex.Updatetimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updateuser</summary>
		Public Shared ReadOnly Property Updateuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalerequirementFieldIndex.Updateuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createuser</summary>
		Public Shared ReadOnly Property Createuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalerequirementFieldIndex.Createuser)
			end get
		End Property
		
	End Class
End Namespace
