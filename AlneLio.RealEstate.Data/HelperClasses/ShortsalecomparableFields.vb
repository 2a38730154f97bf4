Namespace HelperClasses
	''' <summary>Field Creation Class for entity ShortsalecomparableEntity</summary>
	Public Class ShortsalecomparableFields
		''' <summary>Creates a new ShortsalecomparableFields class</summary>
		Public Sub New()
		End Sub
		''' <summary>Gets the fieldinfo object for field Propertyid</summary>
		Public Shared ReadOnly Property Propertyid() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' Every getter here passes a ShortsalecomparableFieldIndex member only. Propertyid
				' and Comparable are two separate indexes, so a predicate on one does not
				' constrain the other.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalecomparableFieldIndex.Propertyid)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Comparable</summary>
		Public Shared ReadOnly Property Comparable() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalecomparableFieldIndex.Comparable)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createtimestamp</summary>
		Public Shared ReadOnly Property Createtimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				' The timestamp and user fields follow the same pattern as in the other classes,
				' but they resolve through this entity's enum, so they cannot stand in for another
				' class's fields.
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalecomparableFieldIndex.Createtimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updatetimestamp</summary>
		Public Shared ReadOnly Property Updatetimestamp() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalecomparableFieldIndex.Updatetimestamp)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Createuser</summary>
		Public Shared ReadOnly Property Createuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalecomparableFieldIndex.Createuser)
			end get
		End Property
		''' <summary>Gets the fieldinfo object for field Updateuser</summary>
		Public Shared ReadOnly Property Updateuser() as SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			get
				return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldFactory.Create(ShortsalecomparableFieldIndex.Updateuser)
			end get
		End Property
		
	End Class
End Namespace
