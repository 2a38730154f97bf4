Namespace HelperClasses
	''' <summary>Field Creation Class for entity ShortsaleformEntity</summary>
	Public Class ShortsaleformFields
		''' <summary>Creates a new ShortsaleformFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the fieldinfo object for field Shortsale</summary>
		Public Shared ReadOnly Property Shortsale() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Every getter here passes a ShortsaleformFieldIndex member only. Shortsale and
				' Shortsaleformid are distinct indexes, so a filter on one does not match on the
				' other.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsaleformFieldIndex.Shortsale)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Requirementname</summary>
		Public Shared ReadOnly Property Requirementname() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' ShortsalerequirementFields also has a Requirementname property. This one goes
				' through the form enum, so a predicate built from it applies to the form entity
				' and not to the requirement entity.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsaleformFieldIndex.Requirementname)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updateuser</summary>
		Public Shared ReadOnly Property Updateuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsaleformFieldIndex.Updateuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createuser</summary>
		Public Shared ReadOnly Property Createuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsaleformFieldIndex.Createuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Shortsaleformid</summary>
		Public Shared ReadOnly Property Shortsaleformid() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsaleformFieldIndex.Shortsaleformid)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Datecompleted</summary>
		Public Shared ReadOnly Property Datecompleted() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Datecompleted and Note have their own indexes, apart from the create and update
				' timestamps, so a filter on a timestamp does not test Datecompleted.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsaleformFieldIndex.Datecompleted)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createtimestamp</summary>
		Public Shared ReadOnly Property Createtimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsaleformFieldIndex.Createtimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updatetimestamp</summary>
		Public Shared ReadOnly Property Updatetimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsaleformFieldIndex.Updatetimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Note</summary>
		Public Shared ReadOnly Property Note() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsaleformFieldIndex.Note)
			end get
		End Property
		
	End Class
End Namespace
