Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace TypedListClasses

	''' <summary>
	''' Typed, read-only view of the Employment fields. Thirteen DataColumns are defined here, and
	''' each row exposes them through EmploymentRow with a null check per field.
	''' </summary>
	<System.Serializable()>  _
	<System.ComponentModel.DesignerCategory("Code")>  _
	<System.ComponentModel.DesignTimeVisible(true)>  _
	<System.ComponentModel.ToolboxItem(true)>  _
	Public  Class EmploymentTypedList
	    Inherits TypedListBase2
        Implements IEnumerable, ITypedListLgp2

#Region "Class Member Declarations"
		''' <summary>
		''' Each column field is bound twice: InitClass creates it, and InitMembers looks it up
		''' again by name after deserialization or cloning. Row accessors read these fields, so
		''' every one must be bound before any row is touched.
		''' </summary>
		private _columnCompanyname as DataColumn
		private _columnCompanyAddress as DataColumn
		private _columnCompanyCity as DataColumn
		private _columnCompanyState as DataColumn
		private _columnCompanyZip as DataColumn
		private _columnCompanyPhone as DataColumn
		private _columnCompanyFax as DataColumn
		private _columnStartdate as DataColumn
		private _columnEnddate as DataColumn
		private _columnMonthlyincome as DataColumn
		private _columnPosition as DataColumn
		private _columnContactId as DataColumn
		private _columnYearsemployed as DataColumn
		private _fields as ResultsetFields
		private _filterBucket as IRelationPredicateBucket

#End Region

		''' <summary>
		''' Shared by every instance. A change made through one list is visible to all of them.
		''' </summary>
		private shared _customProperties as Hashtable
		private shared _fieldsCustomProperties as Hashtable
		''' <summary>
		''' Must equal the number of DefineField calls in BuildResultset, which use indexes 0 to 12.
		''' To add a field, raise this value and give the new field the next index.
		''' </summary>
		private const AmountOfFields as Integer = 13

   		'/// <summary>
		'/// Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.
		'/// </summary>
		shared sub New()
			' Runs once, before the first instance is built, so the hashtables already exist when
			' any instance reads CustomProperties.
			SetupCustomPropertyHashtables()
		end sub
		'/// <summary> CTor</summary>
		public sub New()
			' The parameterless form always passes false for obeyWeakRelations.
			MyBase.New("Employment")
			InitClass(false)
		End Sub

		'/// <summary> CTor</summary>
		'/// <param name="obeyWeakRelations">Defines whether the relations while fetching data are fetched obeying the weak relations. Normally this flag should be set to false.</param>
		public sub New(obeyWeakRelations as Boolean)
			MyBase.New("Employment")
			InitClass(obeyWeakRelations)
		End Sub

		'/// <summary> CTor</summary>
		'/// <param name="info">The serialization info to deserialize from.</param>
		'/// <param name="context">The streaming context to deserialize from.</param>
		protected sub New(info as SerializationInfo, context as StreamingContext)
			' The base constructor restores the columns. The typed column fields are only rebound
			' from Columns, and the resultset only rebuilt, when serialization optimization is
			' None.
			MyBase.New(info, context)
			if SerializationHelper.Optimization = SerializationOptimization.None then
				' Looks up existing columns by name and creates none. The names here must match
				' those used in InitClass.
				InitMembers()
				BuildResultset()
			end if
		End Sub


		'/// <summary>
		'/// Returns the fields of the resultset used inside this typedlist.
		'/// </summary>
		'/// <returns>The resultset fields</returns>
		public function GetFieldsInfo() as IEntityFields2 Implements ITypedListLgp2.GetFieldsInfo
			return _fields
		end function

		'/// <summary>
		'/// Returns the IRelationPredicateBucket used inside this typedlist. With this bucket you can add relations to and filter fields of 
		'/// other entities before performing a fetch. It can directly be used to save the typedlist. It's the same as calling GetFieldsInfo on the current typedlist.
		'/// Be aware: the bucket is constructed on the first call to GetFieldsInfo() or on the first call to this method, so BEFORE you add your filters and relations.
		'/// The bucket object returned by this method normally is empty but if you pass it in a call to Fetch of a data access object, the filter/relations defined in that bucket
		'/// will be added to the total set of conditions/relations. 
		'/// </summary>
		'/// <returns>Ready to use IRelationPredicateBucket</returns>
		public function GetRelationInfo() as IRelationPredicateBucket Implements ITypedListLgp2.GetRelationInfo
			' Every call replaces the stored bucket with a new, empty one. Filters or relations
			' added to a bucket returned earlier are not carried into the new one.
			_filterBucket = new RelationPredicateBucket()
			' Must follow the assignment above, because BuildRelationSet dereferences
			' _filterBucket.
			BuildRelationSet()
			return _filterBucket
		End Function

		'/// <summary>
		'/// Used to provide access to the rows collection by the CollectionsBase class which is used
		'/// to make this class enumerable
		'/// </summary>
		'/// <returns>Enumerator of the CollectionBase</returns>
		public function GetEnumerator() as IEnumerator Implements IEnumerable.GetEnumerator
			' Enumerates the underlying DataRows, so each item is an EmploymentRow only because
			' rows are built through NewRowFromBuilder.
			return Me.Rows.GetEnumerator()
		End Function

		'/// <summary>
		'/// Select method, returns typed rows in an array, based on the filters passed. If no filters are passed, all rows are returned.
		'/// </summary>
		'/// <returns>Array of EmploymentRow objects</returns>
		public overloads function [Select]() as EmploymentRow()
			' The array cast succeeds because GetRowType returns EmploymentRow, so the base
			' creates a typed array. The overloads below depend on the same thing.
			return CType( MyBase.Select(), EmploymentRow())
		End Function

		'/// <summary>
		'/// Select method, returns typed rows in an array, based on the filters passed. If no filters are passed, all rows are returned.
		'/// </summary>
		'/// <param name="filterExpression">The criteria to use to filter the rows. The syntax is identical to SQL/DataColumn.Expression, but not all expressions can be used.</param>
		'/// <returns>Array of EmploymentRow objects</returns>
		Public overloads function [Select](filterExpression as String) as EmploymentRow()
			return CType( MyBase.Select(filterExpression), EmploymentRow())
		End Function

		'/// <summary>
		'/// Select method, returns typed rows in an array, sorted in the order defined in sort, based on the filters passed. 
		'/// If no filters are passed, all rows are returned.
		'/// </summary>
		'/// <param name="filterExpression">The criteria to use to filter the rows. The syntax is identical to SQL/DataColumn.Expression, but not all expressions can be used.</param>
		'/// <param name="sort">Sort expression, can be used to sort the rows by field, e.g. "Name ASC".</param>
		'/// <returns>Array of EmploymentRow objects</returns>
		public overloads function [Select](filterExpression as String, sort as String) as EmploymentRow()
			return CType( MyBase.Select(filterExpression, sort), EmploymentRow())
		End Function

		'/// <summary>
		'/// Select method, returns typed rows in an array, sorted in the order defined in sort, based on the filters passed and based on the rowStates passed, 
		'/// which represent the state the rows have to be to be returned. If no filters are passed, all rows are returned.
		'/// </summary>
		'/// <param name="filterExpression">The criteria to use to filter the rows. The syntax is identical to SQL/DataColumn.Expression, but not all expressions can be used.</param>
		'/// <param name="sort">Sort expression, can be used to sort the rows by field, e.g. "Name ASC".</param>
		'/// <param name="recordStates">A row state value or a combination of row states which will act like a filter for the rows returned in the resultset.</param>
		'/// <returns>Array of EmploymentRow objects</returns>
		public overloads function [Select](filterExpression as String, sort as String, recordStates As DataViewRowState) as EmploymentRow()
			return CType( MyBase.Select(filterExpression, sort, recordStates), EmploymentRow())
		End Function

		'/// <summary>
        '/// Creates a new typed row during the build of the datatable during a Load session by a dataadapter.
        '/// </summary>
        '/// <param name="rowBuilder">Row builder object to use when building the row</param>
        '/// <returns>new EmploymentRow</returns>
        protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row in this table is built here, which is what lets EmploymentRow cast Table
			' to EmploymentTypedList.
			return new EmploymentRow(rowBuilder)
		End Function

		private sub BuildRelationSet()
			' Copies the flag set in InitClass, so InitClass must assign MyBase.ObeyWeakRelations
			' before it calls this.
			_filterBucket.Relations.ObeyWeakRelations = MyBase.ObeyWeakRelations
			Me.OnRelationSetBuilt(_filterBucket.Relations)
		End Sub

		private sub BuildResultset()
			' Sized by AmountOfFields. A DefineField index at or above 13 falls outside this set.
			_fields = new ResultsetFields(AmountOfFields)
			' Each alias equals a DataColumn name created in InitClass, for example alias
			' "CompanyAddress" for the Address field. The captions differ, so match on the column
			' name, not the caption.
			_fields.DefineField(EmploymentFields.Companyname, 0, "Companyname", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.Address, 1, "CompanyAddress", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.City, 2, "CompanyCity", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.State, 3, "CompanyState", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.Zip, 4, "CompanyZip", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.Phone, 5, "CompanyPhone", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.Fax, 6, "CompanyFax", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.Startdate, 7, "Startdate", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.Enddate, 8, "Enddate", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.Monthlyincome, 9, "Monthlyincome", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.Position, 10, "Position", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.ContactId, 11, "ContactId", "", AggregateFunction.None)
			_fields.DefineField(EmploymentFields.Yearsemployed, 12, "Yearsemployed", "", AggregateFunction.None)
			Me.OnResultsetBuilt(_fields)
		End Sub


		''' <summary>
		''' Order matters here. The columns are added first, then the resultset is built, then the
		''' bucket is created before BuildRelationSet uses it, and OnInitialized comes last.
		''' </summary>
		protected Overrides sub InitClass(obeyWeakRelations as Boolean)
			Me.TableName = "Employment"
			' Set before BuildRelationSet runs below, because that method reads it back into the
			' relation collection.
			MyBase.ObeyWeakRelations = obeyWeakRelations
			' Every column is created ReadOnly. The row setters and SetXxxNull methods write
			' through the DataTable, which applies that flag.
			_columnCompanyname = new DataColumn("Companyname", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnCompanyname.ReadOnly = true 
			_columnCompanyname.Caption="Companyname"
			Columns.Add(_columnCompanyname)
			_columnCompanyAddress = new DataColumn("CompanyAddress", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnCompanyAddress.ReadOnly = true 
			' The caption is display text only. The column name "CompanyAddress" is what Columns
			' lookups and the resultset alias use.
			_columnCompanyAddress.Caption="Address"
			Columns.Add(_columnCompanyAddress)
			_columnCompanyCity = new DataColumn("CompanyCity", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnCompanyCity.ReadOnly = true 
			_columnCompanyCity.Caption="City"
			Columns.Add(_columnCompanyCity)
			_columnCompanyState = new DataColumn("CompanyState", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnCompanyState.ReadOnly = true 
			_columnCompanyState.Caption="State"
			Columns.Add(_columnCompanyState)
			_columnCompanyZip = new DataColumn("CompanyZip", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnCompanyZip.ReadOnly = true 
			_columnCompanyZip.Caption="Zip"
			Columns.Add(_columnCompanyZip)
			_columnCompanyPhone = new DataColumn("CompanyPhone", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnCompanyPhone.ReadOnly = true 
			_columnCompanyPhone.Caption="Phone"
			Columns.Add(_columnCompanyPhone)
			_columnCompanyFax = new DataColumn("CompanyFax", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnCompanyFax.ReadOnly = true 
			_columnCompanyFax.Caption="Fax"
			Columns.Add(_columnCompanyFax)
			' Startdate and Enddate are DateTime. A null value is read back through the row getter
			' as a type default, not as DBNull.
			_columnStartdate = new DataColumn("Startdate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			_columnStartdate.ReadOnly = true 
			_columnStartdate.Caption="Startdate"
			Columns.Add(_columnStartdate)
			_columnEnddate = new DataColumn("Enddate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			_columnEnddate.ReadOnly = true 
			_columnEnddate.Caption="Enddate"
			Columns.Add(_columnEnddate)
			' Monthlyincome and Yearsemployed are Decimal columns.
			_columnMonthlyincome = new DataColumn("Monthlyincome", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnMonthlyincome.ReadOnly = true 
			_columnMonthlyincome.Caption="Monthlyincome"
			Columns.Add(_columnMonthlyincome)
			_columnPosition = new DataColumn("Position", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnPosition.ReadOnly = true 
			_columnPosition.Caption="Position"
			Columns.Add(_columnPosition)
			' ContactId is stored as a String, not a number.
			_columnContactId = new DataColumn("ContactId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnContactId.ReadOnly = true 
			_columnContactId.Caption="ContactId"
			Columns.Add(_columnContactId)
			_columnYearsemployed = new DataColumn("Yearsemployed", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnYearsemployed.ReadOnly = true 
			_columnYearsemployed.Caption="Yearsemployed"
			Columns.Add(_columnYearsemployed)

			BuildResultset()
			' A new bucket is created here, and GetRelationInfo creates another on each call.
			_filterBucket = new RelationPredicateBucket()
			BuildRelationSet()
			OnInitialized()
		End Sub

		''' <summary>
		''' Rebinds the column fields to this table's own Columns, for the deserialization
		''' constructor and for Clone. The lookup uses the names given in InitClass, so renaming a
		''' column there must be matched here.
		''' </summary>
		private sub InitMembers()
			_columnCompanyname = Columns("Companyname")
			_columnCompanyAddress = Columns("CompanyAddress")
			_columnCompanyCity = Columns("CompanyCity")
			_columnCompanyState = Columns("CompanyState")
			_columnCompanyZip = Columns("CompanyZip")
			_columnCompanyPhone = Columns("CompanyPhone")
			_columnCompanyFax = Columns("CompanyFax")
			_columnStartdate = Columns("Startdate")
			_columnEnddate = Columns("Enddate")
			_columnMonthlyincome = Columns("Monthlyincome")
			_columnPosition = Columns("Position")
			_columnContactId = Columns("ContactId")
			_columnYearsemployed = Columns("Yearsemployed")

			' Called here as well as in InitClass, so it also runs on the deserialization and
			' clone paths.
			OnInitialized()
		End Sub

        ''' <summary>
        ''' Each key gets its own empty Hashtable, because fieldHashtable is reassigned before every
        ''' Add. Reusing one instance would make all fields share one property table. Add throws on
        ''' a duplicate key, so every key must be unique.
        ''' </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            _customProperties = New Hashtable
            _fieldsCustomProperties = New Hashtable
            Dim fieldHashtable As Hashtable
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("Companyname", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("CompanyAddress", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("CompanyCity", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("CompanyState", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("CompanyZip", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("CompanyPhone", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("CompanyFax", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("Startdate", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("Enddate", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("Monthlyincome", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("Position", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("ContactId", fieldHashtable)
            fieldHashtable = New Hashtable
            _fieldsCustomProperties.Add("Yearsemployed", fieldHashtable)
        End Sub

		'/// <summary>
		'/// Returns the type used for the indexer of this class.
		'/// </summary>
		'/// <returns></returns>
		protected Overrides function GetRowType() as System.Type
			' Select's typed array casts rely on this returning EmploymentRow.
			return GetType(EmploymentRow)
		End Function

		'/// <summary>
		'/// Creates a clone of this instance, including all data
		'/// </summary>
		'/// <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			' The base clone is cast back to this type, so it must yield an EmploymentTypedList.
			dim toReturn as EmploymentTypedList = CType(MyBase.Clone(), EmploymentTypedList)
			' Without this, the clone's column fields would not point at the clone's own Columns,
			' and its row accessors would use column objects from another table.
			toReturn.InitMembers()
			return CType(toReturn, DataTable)
		End Function

		'/// <summary>
		'/// Creates a new instance of this typedlist.
		'/// </summary>
		'/// <returns>The new instance</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Always uses the parameterless constructor, so a new instance starts with
			' obeyWeakRelations false.
			return CType(new EmploymentTypedList(), DataTable)
		End Function

		'/// <summary>
		'/// The amount of rows in this typedlist
		'/// </summary>
		<System.ComponentModel.Browsable(false)> _
		 Public Overrides ReadOnly Property Count() as Integer 
            Get
				return Me.Rows.Count
			End Get
		End Property

		'/// <summary>
		'/// Property for accessing custom properties specific to this instance.
		'/// </summary>
		public Shared ReadOnly Property CustomProperties() as Hashtable
			Get
				' This is a shared table, not a per-instance one, despite the summary above.
				return _customProperties
			End Get
		End Property

		'/// <summary>
		'/// Property for accessing custom properties for each field specific to this instance.
		'/// This property is overridable so derived typed lists can add properties 
		'/// specific to that typedlist.
		'/// </summary>
		<System.ComponentModel.Browsable(false)> _
		public overridable ReadOnly Property CustomPropertiesOfType() as Hashtable
			Get
				' Returns the same shared table as CustomProperties unless a derived class
				' overrides it.
				return CustomProperties
			End Get
		End Property

		'/// <summary>
		'/// Property for accessing field based custom properties specific to this instance.
		'/// </summary>
		public Shared ReadOnly Property FieldsCustomProperties() as Hashtable
			Get
				' One Hashtable per column name, filled in the static constructor.
				return _fieldsCustomProperties
			End Get
		End Property

		'/// <summary>
		'/// Property for accessing field based custom properties for each field specific to this instance.
		'/// This property is overridable so derived typed lists can add properties 
		'/// specific to that type.
		'/// </summary>
		<System.ComponentModel.Browsable(false)> _
		public overridable ReadOnly Property FieldsCustomPropertiesOfType() as Hashtable
			Get
				return FieldsCustomProperties
			End Get
		End Property

		'/// <summary>
		'/// Property for accessing the EmploymentRow at the specified index directly. 
		'/// </summary>
		'/// <param name="index">The index of the row to return.</param>
		Default Public ReadOnly Property Item(index as Integer) as EmploymentRow
			Get
				' An index outside 0 to Count - 1 throws from Rows.
				return CType(Me.Rows(index), EmploymentRow)
			End Get
		End Property

#Region "TableColumn property accessors"
		Friend Readonly Property CompanynameColumn as DataColumn
			Get
				return _columnCompanyname
			End Get
		End Property

		Friend Readonly Property CompanyAddressColumn as DataColumn
			Get
				return _columnCompanyAddress
			End Get
		End Property

		Friend Readonly Property CompanyCityColumn as DataColumn
			Get
				return _columnCompanyCity
			End Get
		End Property

		Friend Readonly Property CompanyStateColumn as DataColumn
			Get
				return _columnCompanyState
			End Get
		End Property

		Friend Readonly Property CompanyZipColumn as DataColumn
			Get
				return _columnCompanyZip
			End Get
		End Property

		Friend Readonly Property CompanyPhoneColumn as DataColumn
			Get
				return _columnCompanyPhone
			End Get
		End Property

		Friend Readonly Property CompanyFaxColumn as DataColumn
			Get
				return _columnCompanyFax
			End Get
		End Property

		Friend Readonly Property StartdateColumn as DataColumn
			Get
				return _columnStartdate
			End Get
		End Property

		Friend Readonly Property EnddateColumn as DataColumn
			Get
				return _columnEnddate
			End Get
		End Property

		Friend Readonly Property MonthlyincomeColumn as DataColumn
			Get
				return _columnMonthlyincome
			End Get
		End Property

		Friend Readonly Property PositionColumn as DataColumn
			Get
				return _columnPosition
			End Get
		End Property

		Friend Readonly Property ContactIdColumn as DataColumn
			Get
				return _columnContactId
			End Get
		End Property

		Friend Readonly Property YearsemployedColumn as DataColumn
			Get
				return _columnYearsemployed
			End Get
		End Property
#End Region

	End Class

	'/// <summary>
	'/// TypedListRow of type EmploymentTypedList
	'/// </summary>
	Public Class EmploymentRow
	    Inherits DataRow

#Region "Class Member Declarations"
		''' <summary>
		''' Set once in the constructor. Every property reads its column through this reference.
		''' </summary>
		private _parent as EmploymentTypedList

#End Region
		'/// <summary>
	    '/// CTor
	    '/// </summary>
	    '/// <param name="rowBuilder">Row builder object</param>
		protected friend sub New(rowBuilder as DataRowBuilder)
			MyBase.New(rowBuilder)
			' The cast assumes the row belongs to an EmploymentTypedList, which holds for rows
			' built through NewRowFromBuilder.
			_parent = CType(Table, EmploymentTypedList)
		End Sub

#Region "Class Property Declarations"
		'/// <summary> Field mapped onto table field: "Employment"."Companyname". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property Companyname() as String
			Get
				' A null field returns the type default from TypeDefaultValue, not DBNull. Callers
				' that must tell null apart from that default have to call IsCompanynameNull.
				' Every getter below follows the same rule.
				if IsCompanynameNull() then
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return CType(Me(_parent.CompanynameColumn), System.String)
				end if
		    End Get
			Set
				' The column is ReadOnly, set in InitClass, so this assignment is subject to the
				' DataTable's read-only check. The same applies to every setter and SetXxxNull
				' method below.
				Me(_parent.CompanynameColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsCompanynameNull() As Boolean
			Return Me.IsNull(_parent.CompanynameColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetCompanynameNull()
			' Stores DBNull, so IsCompanynameNull returns true and the getter falls back to the
			' type default.
			Me(_parent.CompanynameColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."Address". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property CompanyAddress() as String
			Get
				if IsCompanyAddressNull() then
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return CType(Me(_parent.CompanyAddressColumn), System.String)
				end if
		    End Get
			Set
				Me(_parent.CompanyAddressColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsCompanyAddressNull() As Boolean
			Return Me.IsNull(_parent.CompanyAddressColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetCompanyAddressNull()
			Me(_parent.CompanyAddressColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."City". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property CompanyCity() as String
			Get
				if IsCompanyCityNull() then
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return CType(Me(_parent.CompanyCityColumn), System.String)
				end if
		    End Get
			Set
				Me(_parent.CompanyCityColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsCompanyCityNull() As Boolean
			Return Me.IsNull(_parent.CompanyCityColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetCompanyCityNull()
			Me(_parent.CompanyCityColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."State". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property CompanyState() as String
			Get
				if IsCompanyStateNull() then
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return CType(Me(_parent.CompanyStateColumn), System.String)
				end if
		    End Get
			Set
				Me(_parent.CompanyStateColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsCompanyStateNull() As Boolean
			Return Me.IsNull(_parent.CompanyStateColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetCompanyStateNull()
			Me(_parent.CompanyStateColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."Zip". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property CompanyZip() as String
			Get
				if IsCompanyZipNull() then
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return CType(Me(_parent.CompanyZipColumn), System.String)
				end if
		    End Get
			Set
				Me(_parent.CompanyZipColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsCompanyZipNull() As Boolean
			Return Me.IsNull(_parent.CompanyZipColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetCompanyZipNull()
			Me(_parent.CompanyZipColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."Phone". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property CompanyPhone() as String
			Get
				if IsCompanyPhoneNull() then
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return CType(Me(_parent.CompanyPhoneColumn), System.String)
				end if
		    End Get
			Set
				Me(_parent.CompanyPhoneColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsCompanyPhoneNull() As Boolean
			Return Me.IsNull(_parent.CompanyPhoneColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetCompanyPhoneNull()
			Me(_parent.CompanyPhoneColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."Fax". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property CompanyFax() as String
			Get
				if IsCompanyFaxNull() then
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return CType(Me(_parent.CompanyFaxColumn), System.String)
				end if
		    End Get
			Set
				Me(_parent.CompanyFaxColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsCompanyFaxNull() As Boolean
			Return Me.IsNull(_parent.CompanyFaxColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetCompanyFaxNull()
			Me(_parent.CompanyFaxColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."Startdate". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property Startdate() as System.DateTime
			Get
				if IsStartdateNull() then
					' A null Startdate reads as the DateTime default, which cannot be told apart
					' from a stored value equal to it without IsStartdateNull.
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				else
					return CType(Me(_parent.StartdateColumn), System.DateTime)
				end if
		    End Get
			Set
				Me(_parent.StartdateColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsStartdateNull() As Boolean
			Return Me.IsNull(_parent.StartdateColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetStartdateNull()
			Me(_parent.StartdateColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."Enddate". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property Enddate() as System.DateTime
			Get
				if IsEnddateNull() then
					' An open-ended employment with a null Enddate reads as the DateTime default
					' here, so check IsEnddateNull before comparing dates.
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				else
					return CType(Me(_parent.EnddateColumn), System.DateTime)
				end if
		    End Get
			Set
				Me(_parent.EnddateColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsEnddateNull() As Boolean
			Return Me.IsNull(_parent.EnddateColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetEnddateNull()
			Me(_parent.EnddateColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."Monthlyincome". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property Monthlyincome() as System.Decimal
			Get
				if IsMonthlyincomeNull() then
					' A null income reads as the Decimal default, so a sum over rows counts null
					' entries as that default unless IsMonthlyincomeNull filters them out.
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				else
					return CType(Me(_parent.MonthlyincomeColumn), System.Decimal)
				end if
		    End Get
			Set
				Me(_parent.MonthlyincomeColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsMonthlyincomeNull() As Boolean
			Return Me.IsNull(_parent.MonthlyincomeColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetMonthlyincomeNull()
			Me(_parent.MonthlyincomeColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."Position". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property Position() as String
			Get
				if IsPositionNull() then
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return CType(Me(_parent.PositionColumn), System.String)
				end if
		    End Get
			Set
				Me(_parent.PositionColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsPositionNull() As Boolean
			Return Me.IsNull(_parent.PositionColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetPositionNull()
			Me(_parent.PositionColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."ContactId". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property ContactId() as String
			Get
				if IsContactIdNull() then
					' A null ContactId comes back as the String type default, not as DBNull.
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return CType(Me(_parent.ContactIdColumn), System.String)
				end if
		    End Get
			Set
				Me(_parent.ContactIdColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsContactIdNull() As Boolean
			Return Me.IsNull(_parent.ContactIdColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetContactIdNull()
			Me(_parent.ContactIdColumn) = System.Convert.DBNull
		End Sub


		'/// <summary> Field mapped onto table field: "Employment"."Yearsemployed". Mapping field info:<br/>
		'/// ReadOnly field. </summary>
		public Property Yearsemployed() as System.Decimal
			Get
				if IsYearsemployedNull() then
					' As with Monthlyincome, a null value reads as the Decimal default.
					return CType( TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				else
					return CType(Me(_parent.YearsemployedColumn), System.Decimal)
				end if
		    End Get
			Set
				Me(_parent.YearsemployedColumn) = Value
		    End Set
		End Property

		'/// <summary> Check if value is null. </summary>
		public Function IsYearsemployedNull() As Boolean
			Return Me.IsNull(_parent.YearsemployedColumn)
		End Function

		'/// <summary> Set the value of the field to null. </summary>
		Public Sub SetYearsemployedNull()
			Me(_parent.YearsemployedColumn) = System.Convert.DBNull
		End Sub


#End Region

	End Class

End Namespace
