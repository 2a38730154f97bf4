' Exposes a read-only, flat, DataTable-based list of fifteen columns: fourteen come from the
' Propertylead entity and one from Propertycomparable, joined from Propertylead on Propertyid
' together with a join to Propertyowner. On construction, InitClass creates the DataColumns.
' BuildResultset then defines the matching ResultsetFields in the same order, and BuildRelationSet
' fills the relation bucket. The fetch side reads these through GetFieldsInfo and GetRelationInfo.
' Clone and the serialization constructor rebind the column fields by name through InitMembers.
' Two shared hashtables, built once by the static constructor, hold custom properties for the list
' and for each field.
Imports System.Runtime.Serialization


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Namespace TypedListClasses
#Region "Class PropertyTypedList"
''' <summary>
''' Rows of this table are PropertyRow instances, because NewRowFromBuilder creates them and
''' GetRowType reports that type; Item and the Select overloads depend on this for their casts.
''' </summary>
<Serializable(), System.ComponentModel.DesignerCategory("Code"), System.ComponentModel.ToolboxItem(True), System.ComponentModel.DesignTimeVisible(True)> _
Public Class PropertyTypedList
	Inherits TypedListBase2	
	Implements System.Collections.IEnumerable, ITypedListLgp2

#Region "Class Member Declarations"
	''' <summary>
	''' These column references are set either by InitClass, which creates new columns, or by
	''' InitMembers, which looks them up by name, so the name strings in both methods must stay
	''' identical.
	''' </summary>
	Private _columnPropertyleadid As DataColumn
	Private _columnLeadtype As DataColumn
	Private _columnStatus As DataColumn
	Private _columnPriority As DataColumn
	Private _columnPurchasedate As DataColumn
	Private _columnVacant As DataColumn
	Private _columnAskingprice As DataColumn
	Private _columnEquity As DataColumn
	Private _columnShortsalefmv As DataColumn
	Private _columnLockboxcode As DataColumn
	Private _columnCasenumber As DataColumn
	Private _columnWindowquantity As DataColumn
	Private _columnDoorquantity As DataColumn
	Private _columnGaragedoorQuantity As DataColumn
	Private _columnComparableid As DataColumn
	''' <summary>
	''' Positions 0 to 14 in this set follow the same order as the columns added in InitClass.
	''' </summary>
	Private _fields As AlneLio.RealEstate.Data.HelperClasses.ResultsetFields
	''' <summary>
	''' Replaced with a fresh bucket on every GetRelationInfo call, so a bucket handed out earlier
	''' is never changed afterwards.
	''' </summary>
	Private _filterBucket As IRelationPredicateBucket

#End Region

#Region "Custom Properties"
	''' <summary>
	''' Stays empty: SetupCustomPropertyHashtables creates it but adds no entries, while
	''' _fieldsCustomProperties gets one empty inner table per column name.
	''' </summary>
	Private Shared _customProperties As Hashtable
	Private Shared _fieldsCustomProperties As Hashtable
#End Region

#Region "Class Constants"
	''' <summary>
	''' Sizes the ResultsetFields built in BuildResultset; each index passed to DefineField (0 to
	''' 14) must stay below this value, so adding a field means raising it.
	''' </summary>
	Private Const AmountOfFields As Integer = 15
#End Region

	''' <summary>
	''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. 
	''' </summary>
	Shared Sub New()
		' Runs once per type before first use, so all instances share the same two hashtables.
		SetupCustomPropertyHashtables()
	End Sub
	
	''' <summary>
	''' CTor. Initializes a new instance of the <see cref="PropertyTypedList"/> class.
	''' </summary>
	Public Sub New()
		MyBase.New("Property")
		' The parameterless constructor always uses False for weak relations; CreateInstance
		' relies on it, so clones also get False.
		InitClass(False)
	End Sub
	
	''' <summary>
	''' CTor. Initializes a new instance of the <see cref="PropertyTypedList"/> class.
	''' </summary>
	''' <param name="obeyWeakRelations">defines if endusers like Typed List Generator code can obey weakrelations or not</param>
	Public Sub New(ByVal obeyWeakRelations As Boolean)
		MyBase.New("Property")
		InitClass(obeyWeakRelations)
	End Sub
	
	''' <summary>
	''' CTor. Initializes a new instance of the <see cref="PropertyTypedList"/> class.
	''' </summary>
	''' <param name="info"><see cref="SerializationInfo" /> object containing the information needed to serialize the <see cref="PropertyTypedList"/> object</param>
	''' <param name="context">structure containing the source and destination of the serialized stream associated with the <see cref="PropertyTypedList"/> object</param>
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext) 
		MyBase.New(info, context)
		' Only without serialization optimization are the column fields rebound and the result set
		' rebuilt here; _filterBucket is not rebuilt at this point, but GetRelationInfo creates it
		' on demand.
		If SerializationHelper.Optimization = SerializationOptimization.None Then
			InitMembers()
			BuildResultset()
		End If
	End Sub
	
	''' <summary>
	''' Gets the <see cref="IEntityFields2"/> object with information about the fields used in this Typed List.
	''' </summary>
	''' <returns>the <see cref="IEntityFields2"/> object for this instance</returns>
    Public Function GetFieldsInfo() As IEntityFields2 Implements ITypedListLgp2.GetFieldsInfo
        ' Returns the instance built in BuildResultset itself, not a new set, so changes a caller
        ' makes to it are seen by later calls.
        Return _fields
    End Function

	''' <summary>
	''' Gets the <see cref="IRelationPredicateBucket"/> object with information about the preset filters and relations used in this Typed List.
	''' </summary>
	''' <returns>the <see cref="IRelationPredicateBucket"/> object for this instance</returns>
    Public Function GetRelationInfo() As IRelationPredicateBucket Implements ITypedListLgp2.GetRelationInfo
		' A new bucket per call keeps repeated calls from adding the same two relations twice to
		' one collection.
		_filterBucket = New RelationPredicateBucket()
		BuildRelationSet()
		Return _filterBucket
	End Function
	
	''' <summary>Returns an IEnumerator for the datatable rows collection.</summary>
	''' <returns>the IEnumerator</returns>
	Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
		' Enumerates rows, not columns; each item is a PropertyRow.
		Return Me.Rows.GetEnumerator()
	End Function

#Region "Class Property Declarations"

	<System.ComponentModel.Browsable(False)> _
	Public Overrides ReadOnly Property Count() As Integer
		Get
			' Reports the number of rows, independent of the fifteen columns.
			Return Me.Rows.Count
		End Get
	End Property

	Public Overloads Function [Select]() As PropertyRow()
		' The array cast only succeeds because the base builds its result array with the row type
		' from GetRowType.
		Return CType(MyBase.Select(), PropertyRow())
	End Function

	''' <summary>
	''' The filter uses DataTable expression syntax over the column names from InitClass, for
	''' example "Status = 'Open' AND Askingprice &gt; 100000", which returns only the matching rows
	''' as PropertyRow.
	''' </summary>
	Public Overloads Function [Select](ByVal filterExpression As String) As PropertyRow()
		Return CType(MyBase.Select(filterExpression), PropertyRow())
	End Function

	''' <summary>
	''' The sort also names columns, for example "Purchasedate DESC", which puts the newest purchase
	''' dates first.
	''' </summary>
	Public Overloads Function [Select](ByVal filterExpression As String, ByVal sort As String) As PropertyRow()
		Return CType(MyBase.Select(filterExpression, sort), PropertyRow())
	End Function

	Public Overloads Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As PropertyRow()
		Return CType(MyBase.Select(filterExpression, sort, recordStates), PropertyRow())
	End Function

	''' <summary>Creates a new typesafe row from the given row builder.</summary>
	Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
		' Every row this table creates is a PropertyRow, which keeps the casts in Item, Select and
		' GetEnumerator consumers valid.
		Return New PropertyRow(rowBuilder)
	End Function

	Public Shared ReadOnly Property CustomProperties() As Hashtable
		Get
			Return _customProperties
		End Get
	End Property
	
	<System.ComponentModel.Browsable(False)> _
	Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
		Get
			' Returns the shared table, so an entry added through one instance is visible through
			' every instance.
			Return PropertyTypedList.CustomProperties
		End Get
	End Property

	Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
		Get
			Return _fieldsCustomProperties
		End Get
	End Property
	
	<System.ComponentModel.Browsable(False)> _
	Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
		Get
			' Keys are the column names registered in SetupCustomPropertyHashtables; each value is
			' that field's own, initially empty, hashtable.
			Return PropertyTypedList.FieldsCustomProperties
		End Get
	End Property

	Public Default ReadOnly Property Item(ByVal index As Integer) As PropertyRow
		Get
			' The index is zero-based into Rows; an index at or beyond Count raises from the Rows
			' collection.
			Return CType(Me.Rows(index), PropertyRow)
		End Get
	End Property

	''' <summary>
	''' These accessors return the cached column references; after InitMembers, a reference is
	''' Nothing if no column with that exact name exists, because the DataColumnCollection name
	''' indexer returns Nothing for unknown names.
	''' </summary>
	Friend ReadOnly Property PropertyleadidColumn() As DataColumn
		Get
			Return _columnPropertyleadid
		End Get
	End Property
	Friend ReadOnly Property LeadtypeColumn() As DataColumn
		Get
			Return _columnLeadtype
		End Get
	End Property
	Friend ReadOnly Property StatusColumn() As DataColumn
		Get
			Return _columnStatus
		End Get
	End Property
	Friend ReadOnly Property PriorityColumn() As DataColumn
		Get
			Return _columnPriority
		End Get
	End Property
	Friend ReadOnly Property PurchasedateColumn() As DataColumn
		Get
			Return _columnPurchasedate
		End Get
	End Property
	Friend ReadOnly Property VacantColumn() As DataColumn
		Get
			Return _columnVacant
		End Get
	End Property
	Friend ReadOnly Property AskingpriceColumn() As DataColumn
		Get
			Return _columnAskingprice
		End Get
	End Property
	Friend ReadOnly Property EquityColumn() As DataColumn
		Get
			Return _columnEquity
		End Get
	End Property
	Friend ReadOnly Property ShortsalefmvColumn() As DataColumn
		Get
			Return _columnShortsalefmv
		End Get
	End Property
	Friend ReadOnly Property LockboxcodeColumn() As DataColumn
		Get
			Return _columnLockboxcode
		End Get
	End Property
	Friend ReadOnly Property CasenumberColumn() As DataColumn
		Get
			Return _columnCasenumber
		End Get
	End Property
	Friend ReadOnly Property WindowquantityColumn() As DataColumn
		Get
			Return _columnWindowquantity
		End Get
	End Property
	Friend ReadOnly Property DoorquantityColumn() As DataColumn
		Get
			Return _columnDoorquantity
		End Get
	End Property
	Friend ReadOnly Property GaragedoorQuantityColumn() As DataColumn
		Get
			Return _columnGaragedoorQuantity
		End Get
	End Property
	Friend ReadOnly Property ComparableidColumn() As DataColumn
		Get
			Return _columnComparableid
		End Get
	End Property
#End Region

#Region "Class Method Declarations"

	Private Sub BuildRelationSet()
		' Copies the table's weak-relation setting into the relation collection before the
		' relations are added.
		_filterBucket.Relations.ObeyWeakRelations = Me.ObeyWeakRelations
		' Empty strings give neither side an alias; this join is what brings in
		' Propertycomparable, which Comparableid at result index 14 needs.
		_filterBucket.Relations.Add(PropertyleadEntity.Relations.PropertycomparableEntityUsingPropertyid, "", "", JoinHint.None)
		' Propertyowner contributes no column to the result set; it takes part in the query only
		' as a join.
		_filterBucket.Relations.Add(PropertyleadEntity.Relations.PropertyownerEntityUsingPropertyid, "", "", JoinHint.None)
		
		' Lets extension code add or change relations once the two generated ones are in place.
		Me.OnRelationSetBuilt(_filterBucket.Relations)
	End Sub

	Private Sub BuildResultset()
		_fields = New AlneLio.RealEstate.Data.HelperClasses.ResultsetFields(AmountOfFields)
		' Each alias equals the DataColumn name created in InitClass, and the index equals that
		' column's position, so fields and columns line up one to one.
		_fields.DefineField(PropertyleadFields.Propertyleadid, 0, "Propertyleadid", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Leadtype, 1, "Leadtype", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Status, 2, "Status", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Priority, 3, "Priority", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Purchasedate, 4, "Purchasedate", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Vacant, 5, "Vacant", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Askingprice, 6, "Askingprice", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Equity, 7, "Equity", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Shortsalefmv, 8, "Shortsalefmv", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Lockboxcode, 9, "Lockboxcode", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Casenumber, 10, "Casenumber", "", AggregateFunction.None)
		' The entity field is named Windowqty, but the alias is kept as "Windowquantity" to match
		' the column name; Doorqty and Garagedoorqty below follow the same pattern.
		_fields.DefineField(PropertyleadFields.Windowqty, 11, "Windowquantity", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Doorqty, 12, "Doorquantity", "", AggregateFunction.None)
		_fields.DefineField(PropertyleadFields.Garagedoorqty, 13, "GaragedoorQuantity", "", AggregateFunction.None)
		_fields.DefineField(PropertycomparableFields.Comparableid, 14, "Comparableid", "", AggregateFunction.None)
		' Lets extension code adjust the fields after all fifteen are defined.
		Me.OnResultsetBuilt(_fields)	
	End Sub

	''' <summary>Initializes the class members</summary>
	Protected Overrides Sub InitClass(ByVal obeyWeakRelations As Boolean)
		' Sets the same name the constructor already passed to the base, so the table name holds
		' on every path that calls InitClass.
		Me.TableName = "Property"

		' Must be set before BuildRelationSet runs below, because that method copies this flag
		' into the relation collection.
		Me.ObeyWeakRelations = obeyWeakRelations
		' Every column is marked ReadOnly, so rows cannot be edited through this table; the column
		' types follow the entity fields (String, DateTime, Decimal, Int32).
		_columnPropertyleadid = New DataColumn("Propertyleadid", GetType(System.String), Nothing, MappingType.Element)
		_columnPropertyleadid.ReadOnly = True
		_columnPropertyleadid.Caption = "Propertyleadid"
		Me.Columns.Add(_columnPropertyleadid)
		_columnLeadtype = New DataColumn("Leadtype", GetType(System.String), Nothing, MappingType.Element)
		_columnLeadtype.ReadOnly = True
		_columnLeadtype.Caption = "Leadtype"
		Me.Columns.Add(_columnLeadtype)
		_columnStatus = New DataColumn("Status", GetType(System.String), Nothing, MappingType.Element)
		_columnStatus.ReadOnly = True
		_columnStatus.Caption = "Status"
		Me.Columns.Add(_columnStatus)
		_columnPriority = New DataColumn("Priority", GetType(System.String), Nothing, MappingType.Element)
		_columnPriority.ReadOnly = True
		_columnPriority.Caption = "Priority"
		Me.Columns.Add(_columnPriority)
		_columnPurchasedate = New DataColumn("Purchasedate", GetType(System.DateTime), Nothing, MappingType.Element)
		_columnPurchasedate.ReadOnly = True
		_columnPurchasedate.Caption = "Purchasedate"
		Me.Columns.Add(_columnPurchasedate)
		_columnVacant = New DataColumn("Vacant", GetType(System.String), Nothing, MappingType.Element)
		_columnVacant.ReadOnly = True
		_columnVacant.Caption = "Vacant"
		Me.Columns.Add(_columnVacant)
		_columnAskingprice = New DataColumn("Askingprice", GetType(System.Decimal), Nothing, MappingType.Element)
		_columnAskingprice.ReadOnly = True
		_columnAskingprice.Caption = "Askingprice"
		Me.Columns.Add(_columnAskingprice)
		_columnEquity = New DataColumn("Equity", GetType(System.Decimal), Nothing, MappingType.Element)
		_columnEquity.ReadOnly = True
		_columnEquity.Caption = "Equity"
		Me.Columns.Add(_columnEquity)
		_columnShortsalefmv = New DataColumn("Shortsalefmv", GetType(System.Decimal), Nothing, MappingType.Element)
		_columnShortsalefmv.ReadOnly = True
		_columnShortsalefmv.Caption = "Shortsalefmv"
		Me.Columns.Add(_columnShortsalefmv)
		_columnLockboxcode = New DataColumn("Lockboxcode", GetType(System.String), Nothing, MappingType.Element)
		_columnLockboxcode.ReadOnly = True
		_columnLockboxcode.Caption = "Lockboxcode"
		Me.Columns.Add(_columnLockboxcode)
		_columnCasenumber = New DataColumn("Casenumber", GetType(System.String), Nothing, MappingType.Element)
		_columnCasenumber.ReadOnly = True
		_columnCasenumber.Caption = "Casenumber"
		Me.Columns.Add(_columnCasenumber)
		_columnWindowquantity = New DataColumn("Windowquantity", GetType(System.Int32), Nothing, MappingType.Element)
		_columnWindowquantity.ReadOnly = True
		' The caption uses the shorter entity field name, so a grid shows "Windowqty" while code
		' addresses the column as "Windowquantity".
		_columnWindowquantity.Caption = "Windowqty"
		Me.Columns.Add(_columnWindowquantity)
		_columnDoorquantity = New DataColumn("Doorquantity", GetType(System.Int32), Nothing, MappingType.Element)
		_columnDoorquantity.ReadOnly = True
		_columnDoorquantity.Caption = "Doorqty"
		Me.Columns.Add(_columnDoorquantity)
		_columnGaragedoorQuantity = New DataColumn("GaragedoorQuantity", GetType(System.Int32), Nothing, MappingType.Element)
		_columnGaragedoorQuantity.ReadOnly = True
		_columnGaragedoorQuantity.Caption = "Garagedoorqty"
		Me.Columns.Add(_columnGaragedoorQuantity)
		_columnComparableid = New DataColumn("Comparableid", GetType(System.String), Nothing, MappingType.Element)
		_columnComparableid.ReadOnly = True
		_columnComparableid.Caption = "Comparableid"
		Me.Columns.Add(_columnComparableid)

		' The order is: columns first, then the result set, then a fresh bucket that
		' BuildRelationSet writes into without creating one itself, and finally the initialized
		' hook.
		BuildResultset()
		_filterBucket = New RelationPredicateBucket()
		BuildRelationSet()
		Me.OnInitialized()
	End Sub

	''' <summary>Initializes the class members</summary>
	Private Sub InitMembers()
		' Rebinds the fields to columns that already exist in Columns, as after Clone or the
		' serialization constructor, where InitClass does not create them.
		_columnPropertyleadid = Me.Columns("Propertyleadid")
		_columnLeadtype = Me.Columns("Leadtype")
		_columnStatus = Me.Columns("Status")
		_columnPriority = Me.Columns("Priority")
		_columnPurchasedate = Me.Columns("Purchasedate")
		_columnVacant = Me.Columns("Vacant")
		_columnAskingprice = Me.Columns("Askingprice")
		_columnEquity = Me.Columns("Equity")
		_columnShortsalefmv = Me.Columns("Shortsalefmv")
		_columnLockboxcode = Me.Columns("Lockboxcode")
		_columnCasenumber = Me.Columns("Casenumber")
		_columnWindowquantity = Me.Columns("Windowquantity")
		_columnDoorquantity = Me.Columns("Doorquantity")
		_columnGaragedoorQuantity = Me.Columns("GaragedoorQuantity")
		_columnComparableid = Me.Columns("Comparableid")

		' Calling the hook here as well lets extension code run on cloned and deserialized tables
		' too.
		Me.OnInitialized()
	End Sub

	''' <summary>
	''' Sets up the custom property hashtables. 
	''' </summary>
	Private Shared Sub SetupCustomPropertyHashtables()
		_customProperties = New Hashtable()
		_fieldsCustomProperties = New Hashtable()
		' Hashtable.Add throws on a duplicate key, so each column name may appear only once below;
		' each name gets its own new inner hashtable.
		Dim fieldHashtable As Hashtable = Nothing

		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Propertyleadid", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Leadtype", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Status", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Priority", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Purchasedate", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Vacant", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Askingprice", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Equity", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Shortsalefmv", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Lockboxcode", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Casenumber", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Windowquantity", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Doorquantity", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("GaragedoorQuantity", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("Comparableid", fieldHashtable)
	End Sub

	''' <summary>Gets the type of the typesafe row.</summary>
	''' <returns>The typesafe row type</returns>
	Protected Overrides Function GetRowType() As Type
		' The base uses this type when it builds row arrays, which the Select overloads cast to
		' PropertyRow().
		Return GetType(PropertyRow)
	End Function
	
	Public Overrides Function Clone() As DataTable
		' The copy's column fields are looked up again by name, and OnInitialized runs on the
		' copy.
		Dim toReturn As PropertyTypedList = CType(MyBase.Clone(), PropertyTypedList)
		toReturn.InitMembers()
		
		Return toReturn
	End Function
	
	''' <summary>Creates a new instance of the DataTable class.</summary>
	''' <returns>a new instance of a datatable with this schema.</returns>
	Protected  Overrides Function CreateInstance() As DataTable
		' The base Clone obtains its new table here, so the copy always starts with
		' ObeyWeakRelations False, whatever the source table had.
		Return New PropertyTypedList()
	End Function

#End Region

End Class
#End Region
End Namespace
