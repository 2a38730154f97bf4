Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the Propertylead entity
	''' </summary>
	Public Class PropertyleadFields

		''' <summary>Factory method to create a new query field object for the field with fieldindex Propertyid.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Propertyid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Nothing is stored between reads. Every access to a property in this class calls
               ' EntityFieldFactory.Create again. Keep the result in a local when one field object
               ' is wanted in several places of a query.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Propertyid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Address.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Address() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' DirectCast does no conversion. If Create hands back anything other than an
               ' EntityField2 or a derived type, this throws InvalidCastException. A Nothing
               ' result is returned as Nothing.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Address), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex City.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property City() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' The compiler checks only that the enum member exists, not that it matches the
               ' property. A getter pointed at the wrong PropertyleadFieldIndex member returns
               ' another column's field without any error.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.City), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex State.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property State() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Each address column has its own index member. A condition over address, city,
               ' state and zip needs one field object per column.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.State), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Zip.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Zip() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Zip), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex County.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property County() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.County), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Beds.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Beds() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Beds, Baths and Totalrooms are separate index members. Comparing one with another
               ' in a filter takes a field object from each getter.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Beds), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Baths.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Baths() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Baths), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Totalrooms.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Totalrooms() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Totalrooms), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Lotsize.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Lotsize() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Lotsize), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Squarefeet.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Squarefeet() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Squarefeet), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Garage.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Garage() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Garage), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Foundation.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Foundation() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Foundation), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Heating.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Heating() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Heating), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Cooling.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Cooling() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Cooling), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Style.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Style() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Style), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Exterior.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Exterior() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Exterior), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Yearbuilt.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Yearbuilt() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Yearbuilt), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Longitude.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Longitude() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Longitude and Latitiude come from separate index members, so a filter on a
               ' coordinate pair needs one field object from each.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Longitude), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Latitiude.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Latitiude() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Latitiude is spelled exactly as the member in PropertyleadFieldIndex. Renaming
               ' the property or the member on only one side stops the code from compiling.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Latitiude), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Propertytype.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Propertytype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Propertytype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Updatetimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Updatetimestamp, Createtimestamp, Updateuser and Createuser also appear in the
               ' other field classes of this namespace. Each is built from its own entity's index
               ' enum, so a field from one class cannot stand in for the same-named field of
               ' another.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Createtimestamp.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Updateuser.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Createuser.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Insurance.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Insurance() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Insurance), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Taxes.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Taxes() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Taxes), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Taxassessedvalue.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Taxassessedvalue() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Taxassessedvalue), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Salesprice.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Salesprice() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Salesprice, Listedprice, Askingprice and Fmv are four distinct index members.
               ' Sorting or filtering on one does not touch the others.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Salesprice), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Salesdate.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Salesdate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Salesdate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Mlsnumber.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Mlsnumber() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Mlsnumber), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Daysonmarket.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Daysonmarket() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Daysonmarket), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Legal.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Legal() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Legal), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Directions.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Directions() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Directions), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Listeddate.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Listeddate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Listeddate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Listedprice.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Listedprice() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Listedprice), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex AssessorNumber.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property AssessorNumber() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.AssessorNumber), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Fmv.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Fmv() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Fmv), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Area.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Area() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Area), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Propertyleadid.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Propertyleadid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Propertyleadid and Propertyid are different index members of this entity. Each
               ' getter must keep its own member, or queries silently use the other column.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Propertyleadid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Leadtype.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Leadtype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Leadtype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Status.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Status() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Status), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Priority.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Priority() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Priority), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Module.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property [Module]() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' Module is a reserved word in Visual Basic, so both the property name and the enum
               ' member are written in brackets here.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.[Module]), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Purchasedate.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Purchasedate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Purchasedate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Vacant.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Vacant() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Vacant), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Askingprice.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Askingprice() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Askingprice), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Equity.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Equity() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Equity), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Shortsalefmv.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Shortsalefmv() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Shortsalefmv), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Lockboxcode.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Lockboxcode() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Lockboxcode), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Casenumber.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Casenumber() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Casenumber), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Birdog.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Birdog() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Birdog), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Agent.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Agent() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Agent), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Windowqty.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Windowqty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Windowqty), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Doorqty.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Doorqty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Doorqty), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

		''' <summary>Factory method to create a new query field object for the field with fieldindex Garagedoorqty.</summary>
		''' <returns>the requested field object</returns>
       Public Shared ReadOnly Property Garagedoorqty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
			Get
               ' A new column needs both a PropertyleadFieldIndex member and a getter like this
               ' one. The enum member alone is reachable only by calling EntityFieldFactory.Create
               ' directly.
               Return DirectCast(EntityFieldFactory.Create(PropertyleadFieldIndex.Garagedoorqty), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
			End Get
		End Property

	End Class
End Namespace
