Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Linq.Expressions
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace TypedListClasses
	''' <summary>
	''' Base class for the BuyerCriteriaTypedList typed list
	''' </summary>
	<Serializable(), _
	 System.ComponentModel.ToolboxItem(True), _
	 System.ComponentModel.DesignerCategory("Code"), _
	 System.ComponentModel.DesignTimeVisible(True)> _
	Public Class BuyerCriteriaTypedList
		Inherits TypedListBase2
		Implements IEnumerable, ITypedListLgp2
		''' <summary>
		''' These fields are set either by InitClass, which creates the columns, or by InitMembers,
		''' which looks them up by name. They are Nothing until one of the two has run.
		''' </summary>
		Private _columnPropertyid As DataColumn
		Private _columnAddress As DataColumn
		Private _columnCity As DataColumn
		Private _columnState As DataColumn
		Private _columnZip As DataColumn
		Private _columnCounty As DataColumn
		Private _columnBeds As DataColumn
		Private _columnBaths As DataColumn
		Private _columnTotalrooms As DataColumn
		Private _columnLotsize As DataColumn
		Private _columnSquarefeet As DataColumn
		Private _columnGarage As DataColumn
		Private _columnFoundation As DataColumn
		Private _columnHeating As DataColumn
		Private _columnCooling As DataColumn
		Private _columnStyle As DataColumn
		Private _columnExterior As DataColumn
		Private _columnYearbuilt As DataColumn
		Private _columnPropertytype As DataColumn
		Private _columnInsurance As DataColumn
		Private _columnTaxes As DataColumn
		Private _columnTaxassessedvalue As DataColumn
		Private _columnFmv As DataColumn
		Private _columnArea As DataColumn
		Private _columnBuyer As DataColumn
		Private _columnAreaname As DataColumn
		''' <summary>
		''' Both tables are filled once by the shared constructor and shared by every instance of
		''' the list.
		''' </summary>
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		Private _fields As ResultsetFields
		Private _filterBucket As IRelationPredicateBucket

#Region "Class Constants"
		''' <summary>
		''' Must equal the number of DefineField calls in BuildResultset (26, indices 0 to 25),
		''' because ResultsetFields is sized from it. Adding or removing a column means changing
		''' this value too.
		''' </summary>
		Private Const AmountOfFields As Integer = 26
#End Region


		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this type is used.
		''' </summary>
		Shared Sub New()
			' Runs once per type before the first use. All instances share the tables built here.
			BuyerCriteriaTypedList.SetupCustomPropertyHashtables()
		End Sub


#Region "Class Constructors"
		''' <summary>
		''' Creates a new BuyerCriteriaTypedList instance.
		''' </summary>
		Public Sub New()
			MyBase.New("BuyerCriteria")
			InitClass(False)
		End Sub

		''' <summary>
		''' Creates a new BuyerCriteriaTypedList instance.
		''' </summary>
		Public Sub New(ByVal obeyWeakRelations As Boolean)
			MyBase.New("BuyerCriteria")
			InitClass(obeyWeakRelations)
		End Sub

		''' <summary>
		''' CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Here the columns come from the serialized table, so InitMembers rebinds the column
			' fields by name instead of adding new columns the way InitClass would. BuildResultset
			' then recreates the field definitions. With any other optimization setting, neither
			' call is made in this constructor.
			If SerializationHelper.Optimization = SerializationOptimization.None Then
				InitMembers()
				BuildResultset()
			End If

		End Sub

#End Region

		''' <summary>
		''' Gets the fields aspect of this typed list
		''' </summary>
		''' <returns>Ready to use IEntityFields2 instance.</returns>
		Public Function GetFieldsInfo() As IEntityFields2 Implements ITypedListLgp2.GetFieldsInfo
			' Returns the instance's own ResultsetFields, not a copy, so changes a caller makes to
			' it affect every later fetch through this list.
			Return _fields
		End Function

		''' <summary>
		''' Gets the filter bucket which contains the relationships of this typed list. It should be used in a DataAccessAdapter.FetchTypedList() call.
		'''  </summary>
		''' <remarks>The returned instance (if not Nothing) will always be a newly created instance.</remarks>
		''' <returns>Ready to use IRelationPredicateBucket instance or Nothing if not applicable.</returns>
		Public Function GetRelationInfo() As IRelationPredicateBucket Implements ITypedListLgp2.GetRelationInfo
			' A new bucket is made on every call, so predicates a caller adds to the returned
			' bucket are not seen by later calls. The instance field is replaced too, so an
			' earlier returned bucket is no longer the one this list holds.
			_filterBucket = new RelationPredicateBucket()
			BuildRelationSet()
			Return _filterBucket
		End Function

		''' <summary>
		''' IEnumerable override. Returns the rows collection
		''' </summary>
		''' <returns></returns>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Enumerates rows, not columns. Each item is a BuyerCriteriaRow.
			Return Me.Rows.GetEnumerator()
		End Function

		''' <summary>
		''' Retrieves the strongly typed selection of rows
		''' </summary>
		''' <returns></returns>
		Public Shadows Function [Select]() As BuyerCriteriaRow()
			' The cast succeeds only when the base class builds the array with the element type
			' from GetRowType.
			Return DirectCast(MyBase.[Select](), BuyerCriteriaRow())
		End Function

		''' <summary>
		''' Retrieves the strongly typed selection of rows using a filter expression
		''' </summary>
		''' <param name="filterExpression">The filter expression to form the selection with.</param>
		''' <returns></returns>
		Public Shadows Function [Select](ByVal filterExpression As String) As BuyerCriteriaRow()
			' The filter uses DataColumn expression syntax against the column names set in
			' InitClass, such as "Beds >= 3".
			Return DirectCast(MyBase.[Select](filterExpression), BuyerCriteriaRow())
		End Function

		''' <summary>
		''' Retrieves the strongly typed selection of rows using a filter and sort expression
		''' </summary>
		''' <param name="filterExpression">The filter expression to form the selection with.</param>
		''' <param name="sort">The sort expression to sort the selection with.</param>
		''' <returns></returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As BuyerCriteriaRow()
			Return DirectCast(MyBase.[Select](filterExpression, sort), BuyerCriteriaRow())
		End Function

		''' <summary>
		''' Retrieves the strongly typed selection of rows using a filter and sort expression and a DataViewRowState filter
		''' </summary>
		''' <param name="filterExpression">The filter expression to form the selection with.</param>
		''' <param name="sort">The sort expression to sort the selection with.</param>
		''' <param name="recordStates">The DataViewRowState filter to use.</param>
		''' <returns></returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) _
		                                As BuyerCriteriaRow()
			' recordStates limits the result to rows in the given DataViewRowState, for example
			' only added or only unchanged rows.
			Return DirectCast(MyBase.[Select](filterExpression, sort, recordStates), BuyerCriteriaRow())
		End Function

		''' <summary>
		''' Creates a new typed row during the build of the datatable during a Fill session by a dataadapter.
		''' </summary>
		''' <param name="rowBuilder"></param>
		''' <returns></returns>
		''' <remarks>Is used by the dataadapter. Not to be used by the user. </remarks>
        Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row made during a fill is a BuyerCriteriaRow. The casts in Item and the Select
			' overloads depend on that.
			Return New BuyerCriteriaRow(rowBuilder)
		End Function

		''' <summary>
		''' Builds the relation set (based on the current value of the ObeyWeakRelations property)
		''' </summary>
		Private Sub BuildRelationSet()
			' Set before the relation is added and read from the property on every call, so
			' changing ObeyWeakRelations after construction only takes effect on the next
			' GetRelationInfo call.
			_filterBucket.Relations.ObeyWeakRelations = Me.ObeyWeakRelations
			' This single join from the criteria to the area, on the criterion's Area field, is
			' the only thing that brings AreaFields.Areaname (field 25) into the query. Removing
			' it leaves that field with no source table. The empty strings mean neither side is
			' aliased.
			_filterBucket.Relations.Add(BuyercriteriaEntity.Relations.AreaEntityUsingArea, "", "", JoinHint.None)
			' Raised after the relation is added, so a handler can add further relations or
			' predicates to a complete set.
			Me.OnRelationSetBuilt(_filterBucket.Relations)
		End Sub

		''' <summary>
		''' Builds the resultset based on the current value of the ObeyWeakRelations property.
		''' </summary>
		Private Sub BuildResultset()
			' Each field's index and alias must match the position and name of the DataColumn
			' added in InitClass, so that fetched values land in the right column.
			_fields = New ResultsetFields(AmountOfFields)
			_fields.DefineField(BuyercriteriaFields.Propertyid, 0, "Propertyid", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Address, 1, "Address", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.City, 2, "City", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.State, 3, "State", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Zip, 4, "Zip", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.County, 5, "County", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Beds, 6, "Beds", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Baths, 7, "Baths", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Totalrooms, 8, "Totalrooms", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Lotsize, 9, "Lotsize", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Squarefeet, 10, "Squarefeet", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Garage, 11, "Garage", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Foundation, 12, "Foundation", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Heating, 13, "Heating", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Cooling, 14, "Cooling", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Style, 15, "Style", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Exterior, 16, "Exterior", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Yearbuilt, 17, "Yearbuilt", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Propertytype, 18, "Propertytype", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Insurance, 19, "Insurance", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Taxes, 20, "Taxes", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Taxassessedvalue, 21, "Taxassessedvalue", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Fmv, 22, "Fmv", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Area, 23, "Area", "", AggregateFunction.None)
			_fields.DefineField(BuyercriteriaFields.Buyer, 24, "Buyer", "", AggregateFunction.None)
			' This is the only field taken from the area entity, and it depends on the relation
			' added in BuildRelationSet.
			_fields.DefineField(AreaFields.Areaname, 25, "Areaname", "", AggregateFunction.None)
			' Called only after all 26 fields are defined, so a handler always sees the complete
			' resultset.
			Me.OnResultsetBuilt(_fields)
		End Sub

		''' <summary>
		''' Inits this instance.
		''' </summary>
		''' <param name="obeyWeakRelations">Whether or not to obey weak relations when assembling the resultset.</param>
		Protected Overrides Sub InitClass(ByVal obeyWeakRelations As Boolean)
			' The base constructor gets the same name, and it is set again here for the path that
			' reaches InitClass directly.
			Me.TableName = "BuyerCriteria"
			Me.ObeyWeakRelations = obeyWeakRelations
			' ReadOnly lets values be set while a row is created during a fill, but any later
			' change to a row value throws ReadOnlyException.
			_columnPropertyid = New DataColumn("Propertyid", GetType(System.String), Nothing, MappingType.Element)
			_columnPropertyid.ReadOnly = True
			_columnPropertyid.Caption = "Propertyid"
			MyBase.Columns.Add(_columnPropertyid)
			_columnAddress = New DataColumn("Address", GetType(System.String), Nothing, MappingType.Element)
			_columnAddress.ReadOnly = True
			_columnAddress.Caption = "Address"
			MyBase.Columns.Add(_columnAddress)
			_columnCity = New DataColumn("City", GetType(System.String), Nothing, MappingType.Element)
			_columnCity.ReadOnly = True
			_columnCity.Caption = "City"
			MyBase.Columns.Add(_columnCity)
			_columnState = New DataColumn("State", GetType(System.String), Nothing, MappingType.Element)
			_columnState.ReadOnly = True
			_columnState.Caption = "State"
			MyBase.Columns.Add(_columnState)
			_columnZip = New DataColumn("Zip", GetType(System.String), Nothing, MappingType.Element)
			_columnZip.ReadOnly = True
			_columnZip.Caption = "Zip"
			MyBase.Columns.Add(_columnZip)
			_columnCounty = New DataColumn("County", GetType(System.String), Nothing, MappingType.Element)
			_columnCounty.ReadOnly = True
			_columnCounty.Caption = "County"
			MyBase.Columns.Add(_columnCounty)
			' Beds, Baths, Totalrooms, Squarefeet and the cost and value columns are Decimal, but
			' Lotsize and Yearbuilt are String. Filters and sorts on those two compare as text, so
			' "900" sorts after "1990".
			_columnBeds = New DataColumn("Beds", GetType(System.Decimal), Nothing, MappingType.Element)
			_columnBeds.ReadOnly = True
			_columnBeds.Caption = "Beds"
			MyBase.Columns.Add(_columnBeds)
			_columnBaths = New DataColumn("Baths", GetType(System.Decimal), Nothing, MappingType.Element)
			_columnBaths.ReadOnly = True
			_columnBaths.Caption = "Baths"
			MyBase.Columns.Add(_columnBaths)
			_columnTotalrooms = New DataColumn("Totalrooms", GetType(System.Decimal), Nothing, MappingType.Element)
			_columnTotalrooms.ReadOnly = True
			_columnTotalrooms.Caption = "Totalrooms"
			MyBase.Columns.Add(_columnTotalrooms)
			_columnLotsize = New DataColumn("Lotsize", GetType(System.String), Nothing, MappingType.Element)
			_columnLotsize.ReadOnly = True
			_columnLotsize.Caption = "Lotsize"
			MyBase.Columns.Add(_columnLotsize)
			_columnSquarefeet = New DataColumn("Squarefeet", GetType(System.Decimal), Nothing, MappingType.Element)
			_columnSquarefeet.ReadOnly = True
			_columnSquarefeet.Caption = "Squarefeet"
			MyBase.Columns.Add(_columnSquarefeet)
			_columnGarage = New DataColumn("Garage", GetType(System.String), Nothing, MappingType.Element)
			_columnGarage.ReadOnly = True
			_columnGarage.Caption = "Garage"
			MyBase.Columns.Add(_columnGarage)
			_columnFoundation = New DataColumn("Foundation", GetType(System.String), Nothing, MappingType.Element)
			_columnFoundation.ReadOnly = True
			_columnFoundation.Caption = "Foundation"
			MyBase.Columns.Add(_columnFoundation)
			_columnHeating = New DataColumn("Heating", GetType(System.String), Nothing, MappingType.Element)
			_columnHeating.ReadOnly = True
			_columnHeating.Caption = "Heating"
			MyBase.Columns.Add(_columnHeating)
			_columnCooling = New DataColumn("Cooling", GetType(System.String), Nothing, MappingType.Element)
			_columnCooling.ReadOnly = True
			_columnCooling.Caption = "Cooling"
			MyBase.Columns.Add(_columnCooling)
			_columnStyle = New DataColumn("Style", GetType(System.String), Nothing, MappingType.Element)
			_columnStyle.ReadOnly = True
			_columnStyle.Caption = "Style"
			MyBase.Columns.Add(_columnStyle)
			_columnExterior = New DataColumn("Exterior", GetType(System.String), Nothing, MappingType.Element)
			_columnExterior.ReadOnly = True
			_columnExterior.Caption = "Exterior"
			MyBase.Columns.Add(_columnExterior)
			_columnYearbuilt = New DataColumn("Yearbuilt", GetType(System.String), Nothing, MappingType.Element)
			_columnYearbuilt.ReadOnly = True
			_columnYearbuilt.Caption = "Yearbuilt"
			MyBase.Columns.Add(_columnYearbuilt)
			_columnPropertytype = New DataColumn("Propertytype", GetType(System.String), Nothing, MappingType.Element)
			_columnPropertytype.ReadOnly = True
			_columnPropertytype.Caption = "Propertytype"
			MyBase.Columns.Add(_columnPropertytype)
			_columnInsurance = New DataColumn("Insurance", GetType(System.Decimal), Nothing, MappingType.Element)
			_columnInsurance.ReadOnly = True
			_columnInsurance.Caption = "Insurance"
			MyBase.Columns.Add(_columnInsurance)
			_columnTaxes = New DataColumn("Taxes", GetType(System.Decimal), Nothing, MappingType.Element)
			_columnTaxes.ReadOnly = True
			_columnTaxes.Caption = "Taxes"
			MyBase.Columns.Add(_columnTaxes)
			_columnTaxassessedvalue = New DataColumn("Taxassessedvalue", GetType(System.Decimal), Nothing, MappingType.Element)
			_columnTaxassessedvalue.ReadOnly = True
			_columnTaxassessedvalue.Caption = "Taxassessedvalue"
			MyBase.Columns.Add(_columnTaxassessedvalue)
			_columnFmv = New DataColumn("Fmv", GetType(System.Decimal), Nothing, MappingType.Element)
			_columnFmv.ReadOnly = True
			_columnFmv.Caption = "Fmv"
			MyBase.Columns.Add(_columnFmv)
			_columnArea = New DataColumn("Area", GetType(System.String), Nothing, MappingType.Element)
			_columnArea.ReadOnly = True
			_columnArea.Caption = "Area"
			MyBase.Columns.Add(_columnArea)
			_columnBuyer = New DataColumn("Buyer", GetType(System.String), Nothing, MappingType.Element)
			_columnBuyer.ReadOnly = True
			_columnBuyer.Caption = "Buyer"
			MyBase.Columns.Add(_columnBuyer)
			_columnAreaname = New DataColumn("Areaname", GetType(System.String), Nothing, MappingType.Element)
			_columnAreaname.ReadOnly = True
			_columnAreaname.Caption = "Areaname"
			MyBase.Columns.Add(_columnAreaname)
			' The order matters: columns first, then the field definitions, then the relation
			' bucket. OnInitialized comes last so a handler sees a fully built instance.
			BuildResultset()
			' Building a bucket here as well means _filterBucket is set from construction onward,
			' even before GetRelationInfo is first called.
			_filterBucket = new RelationPredicateBucket()
			BuildRelationSet()
			Me.OnInitialized()
		End Sub

		''' <summary>
		''' Initializes the class members
		''' </summary>
		Private Sub InitMembers()
			' Looks up columns that already exist by name. A name changed in InitClass must be
			' changed here as well, otherwise the lookup returns Nothing and the typed column
			' property is Nothing.
			_columnPropertyid = MyBase.Columns("Propertyid")
			_columnAddress = MyBase.Columns("Address")
			_columnCity = MyBase.Columns("City")
			_columnState = MyBase.Columns("State")
			_columnZip = MyBase.Columns("Zip")
			_columnCounty = MyBase.Columns("County")
			_columnBeds = MyBase.Columns("Beds")
			_columnBaths = MyBase.Columns("Baths")
			_columnTotalrooms = MyBase.Columns("Totalrooms")
			_columnLotsize = MyBase.Columns("Lotsize")
			_columnSquarefeet = MyBase.Columns("Squarefeet")
			_columnGarage = MyBase.Columns("Garage")
			_columnFoundation = MyBase.Columns("Foundation")
			_columnHeating = MyBase.Columns("Heating")
			_columnCooling = MyBase.Columns("Cooling")
			_columnStyle = MyBase.Columns("Style")
			_columnExterior = MyBase.Columns("Exterior")
			_columnYearbuilt = MyBase.Columns("Yearbuilt")
			_columnPropertytype = MyBase.Columns("Propertytype")
			_columnInsurance = MyBase.Columns("Insurance")
			_columnTaxes = MyBase.Columns("Taxes")
			_columnTaxassessedvalue = MyBase.Columns("Taxassessedvalue")
			_columnFmv = MyBase.Columns("Fmv")
			_columnArea = MyBase.Columns("Area")
			_columnBuyer = MyBase.Columns("Buyer")
			_columnAreaname = MyBase.Columns("Areaname")
			' Raised on this path too, so the hook runs after deserialization and Clone as well as
			' after normal construction.
			Me.OnInitialized()
		End Sub

		''' <summary>
		''' Sets up the custom property hashtables.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own new Hashtable, so a property added for one field does not
			' show up on the others. Hashtable.Add throws on a duplicate key. Here that would fail
			' the shared constructor and leave the type unusable, so every field name must appear
			' once. _customProperties is left empty.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Propertyid", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Address", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("City", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("State", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Zip", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("County", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Beds", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Baths", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Totalrooms", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lotsize", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Squarefeet", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Garage", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Foundation", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Heating", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Cooling", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Style", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Exterior", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Yearbuilt", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Propertytype", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Insurance", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Taxes", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Taxassessedvalue", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Fmv", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Area", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Buyer", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Areaname", fieldHashtable)
		End Sub

		''' <summary>
		''' Gets the type of the typed row for this table
		''' </summary>
		''' <returns></returns>
		Protected Overrides Function GetRowType() As Type
			' The DirectCast in the Select overloads depends on this returning BuyerCriteriaRow.
			' If it named another row type, those casts would throw InvalidCastException.
			Return GetType(BuyerCriteriaRow)
		End Function

		''' <summary>
		''' Clones this instance.
		''' </summary>
		''' <returns></returns>
		''' <remarks>Clones this instance of the typelist. Return type is DataTable because Clone() is overriable and otherwise an upcast would be necessary, 
		'''  which is impossible if this DataTable type is subclassed by the designer.</remarks>
		Public Overrides Function Clone() As DataTable
			' InitMembers rebinds the column fields to the columns in the clone's own collection,
			' so the clone's typed column properties do not point at this table's columns.
			Dim clonedList As BuyerCriteriaTypedList = DirectCast(MyBase.Clone(), BuyerCriteriaTypedList)
			clonedList.InitMembers()
			Return clonedList
		End Function

		''' <summary>
		''' Creates a new instance of the DataTable class.
		''' </summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Always uses the parameterless constructor, which passes False for obeyWeakRelations
			' whatever this instance's setting is.
			Return New BuyerCriteriaTypedList()
		End Function

		''' <summary>
		''' gets the amount of rows in this typedlist
		''' </summary>
		<Browsable(false)> _
		Public Overrides ReadOnly Property Count() As Integer
			Get
				' Counts every row in the table, whatever its row state.
				Return MyBase.Rows.Count
			End Get
		End Property

		''' <summary>
		''' Returns the Hashtable with custom properties for this TypedList
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				' The same shared instance is returned to every caller, so a change made through
				' one instance is visible to all of them.
				Return _customProperties
			End Get
		End Property

		''' <summary>
		''' Returns the Hashtable with custom properties for this TypedList type
		''' </summary>
		<Browsable(false)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				' Overridable so that a subclass can supply its own table while callers still read
				' it through an instance.
				Return BuyerCriteriaTypedList.CustomProperties
			End Get
		End Property

		''' <summary>
		''' Returns the Hashtable with field custom properties for this TypedList
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				' Keyed by field name, with one Hashtable per field. This is shared in the same
				' way as CustomProperties.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Returns the Hashtable with field custom properties for this TypedList type
		''' </summary>
		<Browsable(false)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return BuyerCriteriaTypedList.FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Returns a strongly typed row
		''' </summary>
		''' <param name="index">Index of the row</param>
		''' <returns>Strongly typed row on index passed in</returns>
		Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As BuyerCriteriaRow
			Get
				' Throws IndexOutOfRangeException when index is below 0 or not less than Count.
				Return DirectCast(MyBase.Rows(index), BuyerCriteriaRow)
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Propertyid
		''' </summary>
		Friend ReadOnly Property PropertyidColumn() As DataColumn
			Get
				' Friend, so these column accessors can be used only within this assembly.
				Return _columnPropertyid
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Address
		''' </summary>
		Friend ReadOnly Property AddressColumn() As DataColumn
			Get
				Return _columnAddress
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field City
		''' </summary>
		Friend ReadOnly Property CityColumn() As DataColumn
			Get
				Return _columnCity
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field State
		''' </summary>
		Friend ReadOnly Property StateColumn() As DataColumn
			Get
				Return _columnState
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Zip
		''' </summary>
		Friend ReadOnly Property ZipColumn() As DataColumn
			Get
				Return _columnZip
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field County
		''' </summary>
		Friend ReadOnly Property CountyColumn() As DataColumn
			Get
				Return _columnCounty
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Beds
		''' </summary>
		Friend ReadOnly Property BedsColumn() As DataColumn
			Get
				Return _columnBeds
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Baths
		''' </summary>
		Friend ReadOnly Property BathsColumn() As DataColumn
			Get
				Return _columnBaths
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Totalrooms
		''' </summary>
		Friend ReadOnly Property TotalroomsColumn() As DataColumn
			Get
				Return _columnTotalrooms
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Lotsize
		''' </summary>
		Friend ReadOnly Property LotsizeColumn() As DataColumn
			Get
				Return _columnLotsize
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Squarefeet
		''' </summary>
		Friend ReadOnly Property SquarefeetColumn() As DataColumn
			Get
				Return _columnSquarefeet
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Garage
		''' </summary>
		Friend ReadOnly Property GarageColumn() As DataColumn
			Get
				Return _columnGarage
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Foundation
		''' </summary>
		Friend ReadOnly Property FoundationColumn() As DataColumn
			Get
				Return _columnFoundation
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Heating
		''' </summary>
		Friend ReadOnly Property HeatingColumn() As DataColumn
			Get
				Return _columnHeating
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Cooling
		''' </summary>
		Friend ReadOnly Property CoolingColumn() As DataColumn
			Get
				Return _columnCooling
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Style
		''' </summary>
		Friend ReadOnly Property StyleColumn() As DataColumn
			Get
				Return _columnStyle
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Exterior
		''' </summary>
		Friend ReadOnly Property ExteriorColumn() As DataColumn
			Get
				Return _columnExterior
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Yearbuilt
		''' </summary>
		Friend ReadOnly Property YearbuiltColumn() As DataColumn
			Get
				Return _columnYearbuilt
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Propertytype
		''' </summary>
		Friend ReadOnly Property PropertytypeColumn() As DataColumn
			Get
				Return _columnPropertytype
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Insurance
		''' </summary>
		Friend ReadOnly Property InsuranceColumn() As DataColumn
			Get
				Return _columnInsurance
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Taxes
		''' </summary>
		Friend ReadOnly Property TaxesColumn() As DataColumn
			Get
				Return _columnTaxes
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Taxassessedvalue
		''' </summary>
		Friend ReadOnly Property TaxassessedvalueColumn() As DataColumn
			Get
				Return _columnTaxassessedvalue
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Fmv
		''' </summary>
		Friend ReadOnly Property FmvColumn() As DataColumn
			Get
				Return _columnFmv
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Area
		''' </summary>
		Friend ReadOnly Property AreaColumn() As DataColumn
			Get
				Return _columnArea
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Buyer
		''' </summary>
		Friend ReadOnly Property BuyerColumn() As DataColumn
			Get
				Return _columnBuyer
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedList field Areaname
		''' </summary>
		Friend ReadOnly Property AreanameColumn() As DataColumn
			Get
				Return _columnAreaname
			End Get
		End Property

	End Class
End Namespace
