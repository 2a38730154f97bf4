Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Collections

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace TypedListClasses
	''' <summary>Typed datatable for the typelist 'Comparables'.</summary>
	<Serializable(), System.ComponentModel.DesignTimeVisible(True), System.ComponentModel.ToolboxItem(True), System.ComponentModel.DesignerCategory("Code")> _
	Public Class ComparablesTypedList
		Inherits TypedListBase2
		Implements IEnumerable, ITypedListLgp2

#Region "Class Member Declarations"
		''' <summary>
		''' These hold the table's own column objects. InitMembers rebinds them by name after Clone
		''' and deserialization.
		''' </summary>
		Private _columnDatesold, _columnPricesold As DataColumn
		Private _fields As ResultsetFields
		Private _filterBucket As IRelationPredicateBucket
		''' <summary>
		''' The hashtables are Shared, so every ComparablesTypedList instance sees the same ones,
		''' and a change through one instance shows in all of them.
		''' </summary>
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		''' <summary>
		''' This must equal the number of DefineField calls in BuildResultset. Field indexes 0 and 1
		''' must stay below it.
		''' </summary>
		Private Const AmountOfFields As Integer = 2
#End Region

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' This runs once per AppDomain, before the first use of the type, so the Shared
			' hashtables exist before any instance is created.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("Comparables")
			' Weak relations are not obeyed unless the other constructor is used.
			InitClass(False)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="obeyWeakRelations">Flag which specifies if the typed list should obey weak relations which are defined in the schema</param>
		Public Sub New(obeyWeakRelations As Boolean)
			MyBase.New("Comparables")
			InitClass(obeyWeakRelations)
		End Sub

		''' <summary>Protected constructor for deserialization.</summary>
		''' <param name="info">info parameter.</param>
		''' <param name="context">context parameter.</param>
		Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			MyBase.new(info, context)
			' The column references and the resultset are rebuilt here only when
			' SerializationOptimization is None.
			If SerializationHelper.Optimization=SerializationOptimization.None Then
				InitMembers()
				BuildResultset()
			End If
		End Sub

		''' <summary>Returns a clone instance of the fieldsinfo object for this typed list</summary>
		Public Function GetFieldsInfo() As IEntityFields2 Implements ITypedListLgp2.GetFieldsInfo
			' This returns the _fields member itself, so changes a caller makes to it are seen by
			' later calls.
			Return _fields
		End Function

		''' <summary>Returns a clone instance of the relations this object has</summary>
		Public Function GetRelationInfo() As IRelationPredicateBucket Implements ITypedListLgp2.GetRelationInfo
			' A fresh bucket is made on every call, so relations or filters a previous caller
			' added are not carried over. It also replaces the _filterBucket member.
			_filterBucket = New RelationPredicateBucket()
			BuildRelationSet()
			Return _filterBucket
		End Function

		''' <summary>Returns an enumerator object which can enumerate the rows in this collection</summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' This enumerates Rows, which includes rows marked as deleted. Select() leaves those
			' out.
			Return Me.Rows.GetEnumerator()
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a typed array of ComparablesRow objects with all rows not marked as deleted</summary>
		Public Function [Select]() As ComparablesRow()
			' This cast succeeds only if the array's runtime element type is ComparablesRow, not
			' plain DataRow.
			Return CType(MyBase.Select(), ComparablesRow())
	 	End Function

		''' <summary>Returns a typed array of ComparablesRow objects which match the given filter</summary>
		''' <param name="filterExpression">Criteria to select the rows. See the .NET framework help for details on how this expression is to be composed.</param>
		''' <remarks>For additional details see docs for System.Data.DataTable.[Select](System.String)</remarks>
		Public Function [Select](filterExpression As String) As ComparablesRow()
			Return CType(MyBase.Select(filterExpression), ComparablesRow())
		End Function


		''' <summary>Returns a typed array of ComparablesRow objects which match the given filter with the given sort.</summary>
		''' <param name="filterExpression">Criteria to select the rows.</param>
		''' <param name="sort">Denotes how the rows are to be sorted such as DESC or ASC</param>
		''' <remarks>For additional details see docs for System.Data.DataTable.[Select]</remarks>
		Public Function [Select](filterExpression As String, sort As String) As ComparablesRow()
			Return CType(MyBase.Select(filterExpression, sort), ComparablesRow())
		End Function


		''' <summary>Returns a typed array of ComparablesRow objects which match the given filter with the given sort, on which only the given state is applied to the items.</summary>
		''' <param name="filterExpression">Criteria to select the rows.</param>
		''' <param name="sort">Denotes how the rows are to be sorted such as DESC or ASC</param>
		''' <param name="recordStates">State of the rows.</param>
		''' <remarks>For additional details see docs for System.Data.DataTable.[Select]</remarks>
		Public Function [Select](filterExpression As String, sort As String, recordStates As DataViewRowState) As ComparablesRow()
			' Passing a state such as DataViewRowState.Deleted returns rows that the other
			' overloads exclude.
			Return CType(MyBase.Select(filterExpression, sort, recordStates), ComparablesRow())
	 	End Function
#End Region

		''' <summary>Creates a new rowobject of the type which this instance uses in it's table.</summary>
		''' <param name="rowBuilder">A row builder instanced as the same type of the row.</param>
		''' <remarks>Table subclasses should override this method to have it return a DataRowBase subclass</remarks>
		Protected Overrides Function NewRowFromBuilder(rowBuilder As DataRowBuilder) As DataRow
			' Every row this table creates is a ComparablesRow, which the casts in Item and Select
			' depend on.
			Return New ComparablesRow(rowBuilder)
		End Function

		''' <summary>Builds the relation set
		''' </summary>
		Private Sub BuildRelationSet()
			' The ObeyWeakRelations flag is copied from the table each time a bucket is built.
			_filterBucket.Relations.ObeyWeakRelations = Me.ObeyWeakRelations
			Me.OnRelationSetBuilt(_filterBucket.Relations)
		End Sub

		''' <summary>Build the resultset of the fields which are included in this typed list</summary>
		Private Sub BuildResultset()
			_fields = New ResultsetFields(AmountOfFields)
			' The aliases match the DataColumn names added in InitClass, and the ordinals run 0 to
			' AmountOfFields - 1.
			_fields.DefineField(ComparablepropertyFields.Datesold, 0, "Datesold", "", AggregateFunction.None)
			_fields.DefineField(ComparablepropertyFields.Pricesold, 1, "Pricesold", "", AggregateFunction.None)
			Me.OnResultsetBuilt(_fields)
		End Sub

		''' <summary>initializes the class with empty data, setting all collections to empty, same as the InitClassEmpty() method but without creating the relationbucket and types</summary>
		''' <param name="obeyWeakRelations">Flag which specifies if the typed list should obey weak relations which are defined in the schema</param>
		Protected Overrides Sub InitClass(obeyWeakRelations As Boolean)
			Me.TableName = "Comparables"
			Me.ObeyWeakRelations = obeyWeakRelations
			_columnDatesold = New DataColumn("Datesold", GetType(System.DateTime), Nothing, MappingType.Element)
			' Both columns are ReadOnly. Once a row belongs to the table, the ComparablesRow
			' setters are rejected by ADO.NET.
			_columnDatesold.ReadOnly = True
			_columnDatesold.Caption = "Datesold"
			Me.Columns.Add(_columnDatesold)
			_columnPricesold = New DataColumn("Pricesold", GetType(System.Decimal), Nothing, MappingType.Element)
			_columnPricesold.ReadOnly = True
			_columnPricesold.Caption = "Pricesold"
			Me.Columns.Add(_columnPricesold)
			Me.BuildResultset()
			' The bucket must exist before BuildRelationSet runs, because that method dereferences
			' _filterBucket.
			_filterBucket = New RelationPredicateBucket()
			Me.BuildRelationSet()
			' This hook fires only after the columns, fields and relations are all in place.
			Me.OnInitialized()
		End Sub

		''' <summary>member initializer.</summary>
		Private Sub InitMembers()
			' Columns(name) returns Nothing for an unknown name, so these names must match those
			' used in InitClass.
			_columnDatesold = Me.Columns("Datesold")
			_columnPricesold = Me.Columns("Pricesold")
			Me.OnInitialized()
		End Sub

		''' <summary>Sets up the custom property hashtables.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing

			fieldHashtable = New Hashtable()
			' There is one empty hashtable per field, keyed by field name. Hashtable.Add throws on
			' a duplicate key.
			_fieldsCustomProperties.Add("Datesold", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Pricesold", fieldHashtable)
		End Sub

		''' <summary>Returns the type of the row for this table, so a derived table can return its specific row type</summary>
		Protected Overrides Function GetRowType() As Type
			Return GetType(ComparablesRow)
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Public Overrides Function Clone() As DataTable
			Dim toReturn As ComparablesTypedList = CType(MyBase.Clone(), ComparablesTypedList)
			' The clone's column members are pointed at the clone's own columns, looked up by
			' name.
			toReturn.InitMembers()
			Return toReturn
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			Return New ComparablesTypedList()
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns the amount of typedrows in this typed list</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property Count() As Integer
			Get
				' This count includes rows marked as deleted, so it can exceed the length of the
				' array Select() returns.
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable for this typed list</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable for this typed list instance. Base class implementation returns the one from
		''' this instance's type.</summary>
		''' <remarks>If the typed list derives from another typedlist, then you have to override this property and return 
		''' the CustomProperties of the derived typed list class.</remarks>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable for fields</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable for fields for this instance. Base class implementation returns
		''' the one from this instance's type</summary>
		''' <remarks>If the typed list derives from another typedlist, then you have to override this property and
		''' return the FieldsCustomProperties of the derived typed list class.</remarks>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the row at the passed index </summary>
		Default Public ReadOnly Property Item(index As Integer) As ComparablesRow
			Get
				' An index outside 0 to Count - 1 throws IndexOutOfRangeException, and a deleted
				' row can be returned.
				Return CType(Me.Rows(index), ComparablesRow)
			End Get
		End Property

		''' <summary>Returns the DataColumn object which represents the column in the table with the columnname _Datesold_</summary>
		Friend ReadOnly Property DatesoldColumn() As DataColumn 
			Get
				Return _columnDatesold
			End Get
		End Property

		''' <summary>Returns the DataColumn object which represents the column in the table with the columnname _Pricesold_</summary>
		Friend ReadOnly Property PricesoldColumn() As DataColumn 
			Get
				Return _columnPricesold
			End Get
		End Property
#End Region

	End Class

	''' <summary>Strongly Typed DataRow of the typed datatable 'ComparablesTypedList'. </summary>
	Public Class ComparablesRow
		Inherits DataRow

		Private _parent As ComparablesTypedList

		''' <summary>CTor</summary>
		''' <param name="rowBuilder">Row builder object to use when building this row</param>
		Protected Friend Sub New(rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' Only a ComparablesTypedList can own this row; any other table makes this cast throw
			' InvalidCastException.
			_parent = CType(Me.Table,ComparablesTypedList)
		End Sub

#Region "Class Property Declarations"
	
		Public Property Datesold As System.DateTime 
			Get
				' The NULL check must precede the cast, because casting DBNull to DateTime throws.
				' A NULL date reads as the DateTime default.
				If IsDatesoldNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				Else
					Return CType(Me(_parent.DatesoldColumn), System.DateTime)
				End If
			End Get
			Set
				' The column is ReadOnly, so this assignment is rejected for rows already in the
				' table.
				Me(_parent.DatesoldColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Datesold is NULL for the current row</summary>
		Public Function IsDatesoldNull() As Boolean
			Return Me.IsNull(_parent.DatesoldColumn)
		End Function

		''' <summary>Sets the field Datesold to NULL for the current row</summary>
		Public Sub SetDatesoldNull()
			Me(_parent.DatesoldColumn) = System.Convert.DBNull
		End Sub
	
		Public Property Pricesold As System.Decimal 
			Get
				' A NULL price reads as the Decimal default; check IsPricesoldNull before using it
				' in any average or comparison.
				If IsPricesoldNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.PricesoldColumn), System.Decimal)
				End If
			End Get
			Set
				Me(_parent.PricesoldColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Pricesold is NULL for the current row</summary>
		Public Function IsPricesoldNull() As Boolean
			Return Me.IsNull(_parent.PricesoldColumn)
		End Function

		''' <summary>Sets the field Pricesold to NULL for the current row</summary>
		Public Sub SetPricesoldNull()
			Me(_parent.PricesoldColumn) = System.Convert.DBNull
		End Sub

#End Region

	End Class

End Namespace
