Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Collections
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace TypedListClasses
	''' <summary>Represents the strong typed datatable TypedList</summary>
	<Serializable(), _
		ToolboxItem(True), _
		DesignerCategory("Code"), _
		DesignTimeVisible(True)> _
	Public Class SellerTypedList
		Inherits TypedListBase2
		Implements System.Collections.IEnumerable, ITypedListLgp2

		Private _columnPropertyid As DataColumn
		Private _columnSellerid As DataColumn
		Private _columnSellerLeadtype As DataColumn
		Private _columnSellerStatus As DataColumn
		Private _columnSellingreason As DataColumn
		Private _columnSellerCalldate As DataColumn
		Private _columnSellby As DataColumn
	
		Private _fields As ResultsetFields
		Private _filterBucket As IRelationPredicateBucket
        Private Shared _customProperties As Hashtable
        Private Shared _fieldsCustomProperties As Hashtable

		''' <summary>
		''' Must equal the number of DefineField calls in BuildResultset. The ResultsetFields
		''' collection is sized from it, and its indexes run 0 to 6, so adding a field means raising
		''' this to 8 and giving the new field index 7.
		''' </summary>
		Private Const AmountOfFields As Integer = 7

#Region "Class Property Declarations"
		''' <summary>Returns the amount of rows in this typed list.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once, before the class is first used, so both hashtables are shared by every
			' instance. A change made through CustomPropertiesOfType or
			' FieldsCustomPropertiesOfType is seen by all SellerTypedList objects.
			SetupCustomPropertyHashtables()
		End Sub
		
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the custom properties of the typed list itself.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				Return SellerTypedList.CustomProperties
			End Get
		End Property
		
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the custom properties of the individual fields. Key of the hashtable is the 
		''' default fieldname of the field the custom properties are for.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return SellerTypedList.FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a row from the typed list as a typed SellerRow object</summary>
		Public ReadOnly Default Property Item( ByVal index As Integer ) As SellerRow
			Get
				' Rows(index) throws IndexOutOfRangeException for an index outside 0 to Count - 1.
				Return CType(Me.Rows(index), SellerRow)
			End Get
		End Property
		
		''' <summary>Returns the column object belonging to the Propertyid field.</summary>
		Friend ReadOnly Property PropertyidColumn() As DataColumn
			Get
				Return _columnPropertyid
			End Get
		End Property
		
		''' <summary>Returns the column object belonging to the Sellerid field.</summary>
		Friend ReadOnly Property SelleridColumn() As DataColumn
			Get
				Return _columnSellerid
			End Get
		End Property
		
		''' <summary>Returns the column object belonging to the Leadtype field.</summary>
		Friend ReadOnly Property SellerLeadtypeColumn() As DataColumn
			Get
				Return _columnSellerLeadtype
			End Get
		End Property
		
		''' <summary>Returns the column object belonging to the Status field.</summary>
		Friend ReadOnly Property SellerStatusColumn() As DataColumn
			Get
				Return _columnSellerStatus
			End Get
		End Property
		
		''' <summary>Returns the column object belonging to the Sellingreason field.</summary>
		Friend ReadOnly Property SellingreasonColumn() As DataColumn
			Get
				Return _columnSellingreason
			End Get
		End Property
		
		''' <summary>Returns the column object belonging to the Calldate field.</summary>
		Friend ReadOnly Property SellerCalldateColumn() As DataColumn
			Get
				Return _columnSellerCalldate
			End Get
		End Property
		
		''' <summary>Returns the column object belonging to the Sellby field.</summary>
		Friend ReadOnly Property SellbyColumn() As DataColumn
			Get
				Return _columnSellby
			End Get
		End Property
		
#End Region

#Region "Class Method Declarations"

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("Seller")
			Me.InitClass(False)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal obeyWeakRelations As Boolean)
			MyBase.New("Seller")
			Me.InitClass(obeyWeakRelations)
		End Sub

		''' <summary>Protected constructor for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Only with SerializationOptimization.None does this constructor rebind the column
			' fields and rebuild the resultset. With any other setting both stay Nothing here.
			If SerializationHelper.Optimization = SerializationOptimization.None Then
				Me.InitMembers()
				Me.BuildResultset()
			End If
		End Sub
		
		''' <summary>Clones this instance.</summary>
		''' <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			' DataTable.Clone obtains its new table from CreateInstance, which is why this cast to
			' SellerTypedList holds.
			Dim toReturn As SellerTypedList = CType(MyBase.Clone, SellerTypedList)
			' Rebinds the column fields by name to the clone's own Columns. Without this, typed
			' rows of the clone would read through columns belonging to this table.
			toReturn.InitMembers
			Return toReturn
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			Return New SellerTypedList()
		End Function

		''' <summary>Returns an enumerator to enumerate the rows of this typed list</summary>
		''' <returns>an enumerator to enumerate the datatable rows as objects</returns>
		Public Function GetEnumerator() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function
		
		''' <summary>Selects all rows as a typed SellerRow[] array </summary>
		Public Overloads Function [Select]() As SellerRow()
			Return CType(MyBase.Select(), SellerRow())
		End Function

		''' <summary>Selects the rows which adhere to the filter specified as a typed SellerRow[] array </summary>
		''' <returns>An array of SellerRow objects which adhere to the filter</returns>
		Public Overloads Function [Select]( ByVal filterExpression As String) As SellerRow()
			Return CType(MyBase.Select(filterExpression), SellerRow())
		End Function

		''' <summary>Selects the rows which adhere to the filter expression specified, in the sort order specified, returning them as Typed SellerRow[] array</summary>
		''' <returns>An array of SellerRow objects which adhere to the filter and are sorted as specified</returns>
		Public Overloads Function [Select]( ByVal filterExpression As String, ByVal sort As String) As SellerRow()
			Return CType(MyBase.Select(filterExpression, sort), SellerRow())
		End Function

		''' <summary>Selects the rows which adhere to the filter expression specified, in the sort order specified and the state specified, returning them as Typed SellerRow[] array</summary>
		''' <returns>An array of SellerRow objects which adhere to the filter and are sorted as specified and with the rowstates as specified</returns>
		Public Overloads Function [Select]( ByVal filterExpression As String,  ByVal sort As String,  ByVal recordStates As System.Data.DataViewRowState) As SellerRow()
			Return CType(MyBase.Select(filterExpression, sort, recordStates), SellerRow())
		End Function

		''' <summary>Gets the Type of the Row belonging to this TypedList</summary>
		Protected Overrides Function GetRowType() As System.Type
			' DataTable builds the arrays it returns from Select with this row type, which is what
			' lets the [Select] overloads cast the result to SellerRow().
			Return GetType(SellerRow)
		End Function

		''' <summary>Creates a new typed row during the build of the datatable during a Merge() action.</summary>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row this table creates, including rows built during Merge, is a SellerRow. The
			' casts in Item and in SellerRow's constructor rely on this.
			Return New SellerRow(rowBuilder)
		End Function

		''' <summary>Builds the relation set into the bucket which is necessary to Fetch the data for this typedlist</summary>
		Private Sub BuildRelationSet()
			' The weak-relation flag is copied from the table each time the bucket is built. That
			' is why InitClass sets MyBase.ObeyWeakRelations before it calls this method.
			_filterBucket.Relations.ObeyWeakRelations = MyBase.ObeyWeakRelations
			' This join from Propertyowner to Seller is what lets Propertyid sit in the same row
			' as the Seller fields defined in BuildResultset.
			_filterBucket.Relations.Add(PropertyownerEntity.Relations.SellerEntityUsingSeller, "", "", JoinHint.None)
			' Called only after every relation is in the bucket, so the collection passed here
			' holds the complete join set.
			OnRelationSetBuilt(DirectCast(_filterBucket.Relations, IRelationCollection))
		End Sub

		''' <summary>Internal method which builds the resultset and initializes it.</summary>
		Private Sub BuildResultset()
			_fields = New ResultsetFields(AmountOfFields)
			' Each alias here is kept the same as the DataColumn name made in InitClass, the name
			' looked up in InitMembers and the key added in SetupCustomPropertyHashtables. For
			' example, SellerFields.Leadtype is SellerLeadtype in all four places, so renaming one
			' means renaming all four. Indexes follow the column order, 0 to 6.
			_fields.DefineField(PropertyownerFields.Propertyid, 0, "Propertyid", "", AggregateFunction.None)
			_fields.DefineField(SellerFields.Sellerid, 1, "Sellerid", "", AggregateFunction.None)
			_fields.DefineField(SellerFields.Leadtype, 2, "SellerLeadtype", "", AggregateFunction.None)
			_fields.DefineField(SellerFields.Status, 3, "SellerStatus", "", AggregateFunction.None)
			_fields.DefineField(SellerFields.Sellingreason, 4, "Sellingreason", "", AggregateFunction.None)
			_fields.DefineField(SellerFields.Calldate, 5, "SellerCalldate", "", AggregateFunction.None)
			_fields.DefineField(SellerFields.Sellby, 6, "Sellby", "", AggregateFunction.None)
			' Called only after all seven fields are defined, so the fields passed here are
			' complete.
			OnResultsetBuilt(DirectCast(_fields, IEntityFields2))
		End Sub

		''' <summary>Gets the resultset definition for this typed list.</summary>
		Public Function GetFieldsInfo() As IEntityFields2 Implements ITypedListLgp2.GetFieldsInfo
			Return _fields
		End Function

		''' <summary>Gets a new relation bucket with the relations necessary to fetch this typed list.</summary>
		Public Function GetRelationInfo() As IRelationPredicateBucket Implements ITypedListLgp2.GetRelationInfo
			' Each call replaces _filterBucket with a fresh bucket. Predicates added to a bucket
			' returned earlier are not carried into the new one.
			_filterBucket = New RelationPredicateBucket()
			Me.BuildRelationSet()
			Return _filterBucket
		End Function

		''' <summary>Initializes this class by setting up its DataColumns, resultset and relations.</summary>
		Protected Overrides Sub InitClass( ByVal obeyWeakRelations As Boolean )
			Me.TableName="Seller"

			' This must run before BuildRelationSet, which reads the flag into the bucket; moving
			' it later would build the relations with the previous setting.
			MyBase.ObeyWeakRelations = obeyWeakRelations

			' create table columns 
			_columnPropertyid = New DataColumn("Propertyid", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' All seven columns are read-only, so the SellerRow setters are subject to that flag.
			_columnPropertyid.ReadOnly = True
			_columnPropertyid.Caption="Propertyid"
			Me.Columns.Add(_columnPropertyid)

			_columnSellerid = New DataColumn("Sellerid", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnSellerid.ReadOnly = True
			_columnSellerid.Caption="Sellerid"
			Me.Columns.Add(_columnSellerid)

			_columnSellerLeadtype = New DataColumn("SellerLeadtype", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnSellerLeadtype.ReadOnly = True
			_columnSellerLeadtype.Caption="Leadtype"
			Me.Columns.Add(_columnSellerLeadtype)

			_columnSellerStatus = New DataColumn("SellerStatus", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnSellerStatus.ReadOnly = True
			_columnSellerStatus.Caption="Status"
			Me.Columns.Add(_columnSellerStatus)

			_columnSellingreason = New DataColumn("Sellingreason", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnSellingreason.ReadOnly = True
			_columnSellingreason.Caption="Sellingreason"
			Me.Columns.Add(_columnSellingreason)

			_columnSellerCalldate = New DataColumn("SellerCalldate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			_columnSellerCalldate.ReadOnly = True
			_columnSellerCalldate.Caption="Calldate"
			Me.Columns.Add(_columnSellerCalldate)

			_columnSellby = New DataColumn("Sellby", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnSellby.ReadOnly = True
			_columnSellby.Caption="Sellby"
			Me.Columns.Add(_columnSellby)

			' Both the resultset and the relation bucket are built before OnInitialized, so that
			' call sees a fully set-up list.
			Me.BuildResultset

			' set the bucket
			_filterBucket = New RelationPredicateBucket()
			Me.BuildRelationSet()

			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			_columnPropertyid = MyBase.Columns("Propertyid")
		 	_columnSellerid = MyBase.Columns("Sellerid")
		 	_columnSellerLeadtype = MyBase.Columns("SellerLeadtype")
		 	_columnSellerStatus = MyBase.Columns("SellerStatus")
		 	_columnSellingreason = MyBase.Columns("Sellingreason")
		 	_columnSellerCalldate = MyBase.Columns("SellerCalldate")
		 	_columnSellby = MyBase.Columns("Sellby")

			Me.OnInitialized()
		End Sub
		
		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Hashtable.Add throws ArgumentException on a duplicate key, so each field name may
			' appear only once below. Each field gets its own empty table, keyed by the alias used
			' in BuildResultset.
			_customProperties = new Hashtable()
			_fieldsCustomProperties = new Hashtable()
			
			Dim fieldHashtable as Hashtable = Nothing
			
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Propertyid", fieldHashtable)
			
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Sellerid", fieldHashtable)
			
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("SellerLeadtype", fieldHashtable)
			
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("SellerStatus", fieldHashtable)
			
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Sellingreason", fieldHashtable)
			
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("SellerCalldate", fieldHashtable)
			
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Sellby", fieldHashtable)
			
		End Sub
		
#End Region
	End Class


	''' <summary>Represents a strong typed row of a Data Table.</summary>
	Public Class SellerRow
		Inherits DataRow
		Private _parent As SellerTypedList
		
#Region "Class Property Declarations"
	
		''' <summary>Gets / sets the value of field Propertyid. </summary>
		Public Property Propertyid() As System.String
			Get
				' A null field reads back as TypeDefaultValue's value for String; use
				' IsPropertyidNull to tell the two apart. The other String fields below follow the
				' same rule.
				If Me.IsPropertyidNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.PropertyidColumn), String)
				End If
			End Get
			Set
				Me(_parent.PropertyidColumn) = value
			End Set
		End Property
		
		''' <summary>Checks for null value</summary>
		Public Function IsPropertyidNull() As Boolean
			Return Me.IsNull(_parent.PropertyidColumn)
		End Function
		
		''' <summary>Sets the value to null</summary>
		Public Sub SetPropertyidNull()
			Me(_parent.PropertyidColumn) = System.Convert.DBNull
		End Sub
	
		''' <summary>Gets / sets the value of field Sellerid. </summary>
		Public Property Sellerid() As System.String
			Get
				If Me.IsSelleridNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.SelleridColumn), String)
				End If
			End Get
			Set
				Me(_parent.SelleridColumn) = value
			End Set
		End Property
		
		''' <summary>Checks for null value</summary>
		Public Function IsSelleridNull() As Boolean
			Return Me.IsNull(_parent.SelleridColumn)
		End Function
		
		''' <summary>Sets the value to null</summary>
		Public Sub SetSelleridNull()
			Me(_parent.SelleridColumn) = System.Convert.DBNull
		End Sub
	
		''' <summary>Gets / sets the value of field Leadtype. </summary>
		Public Property SellerLeadtype() As System.String
			Get
				If Me.IsSellerLeadtypeNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.SellerLeadtypeColumn), String)
				End If
			End Get
			Set
				Me(_parent.SellerLeadtypeColumn) = value
			End Set
		End Property
		
		''' <summary>Checks for null value</summary>
		Public Function IsSellerLeadtypeNull() As Boolean
			Return Me.IsNull(_parent.SellerLeadtypeColumn)
		End Function
		
		''' <summary>Sets the value to null</summary>
		Public Sub SetSellerLeadtypeNull()
			Me(_parent.SellerLeadtypeColumn) = System.Convert.DBNull
		End Sub
	
		''' <summary>Gets / sets the value of field Status. </summary>
		Public Property SellerStatus() As System.String
			Get
				If Me.IsSellerStatusNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.SellerStatusColumn), String)
				End If
			End Get
			Set
				Me(_parent.SellerStatusColumn) = value
			End Set
		End Property
		
		''' <summary>Checks for null value</summary>
		Public Function IsSellerStatusNull() As Boolean
			Return Me.IsNull(_parent.SellerStatusColumn)
		End Function
		
		''' <summary>Sets the value to null</summary>
		Public Sub SetSellerStatusNull()
			Me(_parent.SellerStatusColumn) = System.Convert.DBNull
		End Sub
	
		''' <summary>Gets / sets the value of field Sellingreason. </summary>
		Public Property Sellingreason() As System.String
			Get
				If Me.IsSellingreasonNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.SellingreasonColumn), String)
				End If
			End Get
			Set
				Me(_parent.SellingreasonColumn) = value
			End Set
		End Property
		
		''' <summary>Checks for null value</summary>
		Public Function IsSellingreasonNull() As Boolean
			Return Me.IsNull(_parent.SellingreasonColumn)
		End Function
		
		''' <summary>Sets the value to null</summary>
		Public Sub SetSellingreasonNull()
			Me(_parent.SellingreasonColumn) = System.Convert.DBNull
		End Sub
	
		''' <summary>Gets / sets the value of field Calldate. </summary>
		Public Property SellerCalldate() As System.DateTime
			Get
				' DateTime cannot hold null, so a missing call date reads as the type default.
				' Check IsSellerCalldateNull before using the date in comparisons or sorting.
				If Me.IsSellerCalldateNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.SellerCalldateColumn), DateTime)
				End If
			End Get
			Set
				' This setter always writes a real DateTime. Only SetSellerCalldateNull clears the
				' column.
				Me(_parent.SellerCalldateColumn) = value
			End Set
		End Property
		
		''' <summary>Checks for null value</summary>
		Public Function IsSellerCalldateNull() As Boolean
			Return Me.IsNull(_parent.SellerCalldateColumn)
		End Function
		
		''' <summary>Sets the value to null</summary>
		Public Sub SetSellerCalldateNull()
			Me(_parent.SellerCalldateColumn) = System.Convert.DBNull
		End Sub
	
		''' <summary>Gets / sets the value of field Sellby. </summary>
		Public Property Sellby() As System.String
			Get
				If Me.IsSellbyNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.SellbyColumn), String)
				End If
			End Get
			Set
				Me(_parent.SellbyColumn) = value
			End Set
		End Property
		
		''' <summary>Checks for null value</summary>
		Public Function IsSellbyNull() As Boolean
			Return Me.IsNull(_parent.SellbyColumn)
		End Function
		
		''' <summary>Sets the value to null</summary>
		Public Sub SetSellbyNull()
			Me(_parent.SellbyColumn) = System.Convert.DBNull
		End Sub
	
#End Region

#Region "Class Method Declarations"
		''' <summary>CTor</summary>
		Protected Friend Sub New( ByVal rowBuilder As DataRowBuilder )
			MyBase.New(rowBuilder)
			' CType throws InvalidCastException if the owning table is not a SellerTypedList.
			' NewRowFromBuilder ensures that rows made by that class satisfy this.
			_parent = Ctype(Me.Table, SellerTypedList)
		End Sub

#End Region

	End Class

	
End Namespace
