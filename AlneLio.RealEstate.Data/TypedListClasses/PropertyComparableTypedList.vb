Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Text
Imports System.ComponentModel


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses


#Region "PropertyComparableTypedList"


Namespace TypedListClasses
    ''' <summary>
    ''' Typed DataTable pairing each comparable property's id, sale date and price with the
    ''' Propertyid from the linking Propertycomparable row. Its four read-only columns are filled by
    ''' a fetch using GetFieldsInfo and GetRelationInfo.
    ''' </summary>
    <Serializable(), ToolboxItem(True), DesignerCategory("Code"), DesignTimeVisible(True)> Public Class PropertyComparableTypedList
        Inherits TypedListBase2
        Implements IEnumerable, ITypedListLgp2

#Region "Class Member Declarations"
        Private _columnComparablepropertyid As DataColumn
        Private _columnComparableDatesold As DataColumn
        Private _columnComparablePricesold As DataColumn
        Private _columnPropertyid As DataColumn
        Private _fields As ResultsetFields
        Private _filterBucket As IRelationPredicateBucket
        ''' <summary>
        ''' These are shared across all instances, so changes through one instance are visible to
        ''' every other.
        ''' </summary>
        Private Shared _customProperties As Hashtable
        Private Shared _fieldsCustomProperties As Hashtable
        ''' <summary>
        ''' This must equal the number of DefineField calls in BuildResultset.
        ''' </summary>
        Private Const AmountOfFields As Integer = 4
#End Region

#Region "Shared Methods"
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub
#End Region

        ''' <summary>CTor</summary>
        Public Sub New()
            MyBase.new("PropertyComparable")
            InitClass(false)
        End Sub
        ''' <summary>CTor</summary>
        Public Sub New(ByVal obeyWeakRelations As Boolean)
            MyBase.new("PropertyComparable")
            Me.InitClass(obeyWeakRelations)
        End Sub
        ''' <summary>Constructor which is used during deserialization of the typedlist</summary>
        ''' <param name="info"><see cref="SerializationInfo"/> instance containing the serialized data provided with GetObjectData()</param>
        ''' <param name="context"><see cref="StreamingContext"/> instance containing the serialized data provided with ISerializable.GetObjectData()</param>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            ' Column references and the field list are rebuilt only when serialization
            ' optimization is off; with it on, this constructor leaves them unset. The filter
            ' bucket is not restored, but GetRelationInfo makes a fresh one.
            if SerializationHelper.Optimization = SerializationOptimization.None then
            
                InitMembers()
                BuildResultset()
            end if
        
        End Sub

#Region "ITyped List Methods"
        ''' <summary>Returns the ResultsetFields object with the fields for this typed list</summary>
        ''' <returns>the populated <see cref="ResultsetFields"/> object</returns>
        Public Function GetFieldsInfo() As IEntityFields2 Implements ITypedListLgp2.GetFieldsInfo
            return _fields
        End Function
        ''' <summary>Returns a <see cref="RelationPredicateBucket"/> instance which already contains the relations needed to build this typed list and it also contains
        ''' the predicate added by the user</summary>
        ''' <returns>Filled predicatebucket</returns>
        Public Function GetRelationInfo() As IRelationPredicateBucket Implements ITypedListLgp2.GetRelationInfo
            ' Every call starts from a new bucket, so a predicate added to a bucket returned
            ' earlier is lost on the next call. The join from BuildRelationSet is added each time.
            _filterBucket = new RelationPredicateBucket()
            BuildRelationSet()
            return _filterBucket
        End Function
        ''' <summary>Gets an enumerator which enumerates over  all the rows in the datatable.</summary>
        ''' <returns>Enumerator to enumerate over the rows.</returns>
        Public Overloads Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function
        Public Shadows Function [Select]() as PropertyComparableRow()
            return DirectCast(MyBase.Select(), PropertyComparableRow())
        End Function

        Public Shadows Function [Select](filterExpression As String) as PropertyComparableRow()
            return DirectCast(MyBase.Select(filterExpression), PropertyComparableRow())
        End Function

        Public Shadows Function [Select](filterExpression As String, sort As String) as PropertyComparableRow()
            return DirectCast(MyBase.Select(filterExpression, sort), PropertyComparableRow())
        End Function

        ''' <summary>
        ''' Expressions use DataTable syntax on column names such as ComparablePricesold. An empty
        ''' filter matches all rows, and a malformed one throws.
        ''' </summary>
        Public Shadows Function [Select](filterExpression As String, sort As String, 
               recordStates As DataViewRowState) as PropertyComparableRow()
            return DirectCast(MyBase.Select(filterExpression, sort, recordStates), PropertyComparableRow())
        End Function
        ''' <summary>Creates a new typedliststyped row during a collection action</summary>
        ''' <param name="rowBuilder">The row builder.</param>
        ''' <returns>a new PropertyComparableRow.</returns>
        Protected Overrides Function NewRowFromBuilder(rowBuilder As DataRowBuilder) As DataRow
            return new PropertyComparableRow(rowBuilder)
        End Function
#End Region

        ''' <summary>Builds the relation set which is used by this typedlist. We need it here to be able to apply a filter</summary>
        Private Sub BuildRelationSet()
            _filterBucket.Relations.ObeyWeakRelations = ObeyWeakRelations

            ' This relation is needed because Propertyid comes from Propertycomparable while the
            ' other three fields come from Comparableproperty; without it the query would not join
            ' the two. JoinHint.None leaves the join type to the relation and to the
            ' ObeyWeakRelations value copied above.
            _filterBucket.Relations.Add(ComparablepropertyEntity.Relations.PropertycomparableEntityUsingComparableid, "", "", JoinHint.None)

            OnRelationSetBuilt(_filterBucket.Relations)
        End Sub
        ''' <summary>Builds the resultset field list which is used to project the resultset to this typedlist</summary>
        Private Sub BuildResultset()
            _fields = new ResultsetFields(AmountOfFields)
            _fields.DefineField(ComparablepropertyFields.Comparablepropertyid, 0, "Comparablepropertyid", "", AggregateFunction.None)
            ' The alias ComparableDatesold, not the entity field name Datesold, must match the
            ' DataColumn name in InitClass and in InitMembers. The same holds for
            ' ComparablePricesold.
            _fields.DefineField(ComparablepropertyFields.Datesold, 1, "ComparableDatesold", "", AggregateFunction.None)
            _fields.DefineField(ComparablepropertyFields.Pricesold, 2, "ComparablePricesold", "", AggregateFunction.None)
            ' This is the only field taken from Propertycomparable, at index 3. AmountOfFields is
            ' 4 so that indexes 0 to 3 all fit.
            _fields.DefineField(PropertycomparableFields.Propertyid, 3, "Propertyid", "", AggregateFunction.None)
            OnResultsetBuilt(_fields)
        End Sub
        
        ''' <summary>Initializes the class by creating the datatable schema and setting up members</summary>
        ''' <param name="obeyWeakRelations">bool which will be passed on to ObeyWeakRelations property</param>
        Protected Overrides Sub InitClass(obeyWeakRelations As Boolean)
            Me.TableName = "PropertyComparable"
            MyBase.ObeyWeakRelations = obeyWeakRelations
            ' column init
            Me._columnComparablepropertyid = New DataColumn("Comparablepropertyid", GetType(System.String), Nothing, MappingType.Element)
            Me._columnComparablepropertyid.ReadOnly = True
            Me._columnComparablepropertyid.Caption = "Comparablepropertyid"
            Me.Columns.Add(Me._columnComparablepropertyid)
            Me._columnComparableDatesold = New DataColumn("ComparableDatesold", GetType(System.DateTime), Nothing, MappingType.Element)
            Me._columnComparableDatesold.ReadOnly = True
            ' The caption differs from the column name. Select filters and sorts and the lookup in
            ' InitMembers use ComparableDatesold, not Datesold.
            Me._columnComparableDatesold.Caption = "Datesold"
            Me.Columns.Add(Me._columnComparableDatesold)
            Me._columnComparablePricesold = New DataColumn("ComparablePricesold", GetType(System.Decimal), Nothing, MappingType.Element)
            ' These are read-only columns: once a row belongs to the table, assigning through a
            ' row setter or a Set...Null method raises an exception.
            Me._columnComparablePricesold.ReadOnly = True
            Me._columnComparablePricesold.Caption = "Pricesold"
            Me.Columns.Add(Me._columnComparablePricesold)
            Me._columnPropertyid = New DataColumn("Propertyid", GetType(System.String), Nothing, MappingType.Element)
            Me._columnPropertyid.ReadOnly = True
            Me._columnPropertyid.Caption = "Propertyid"
            Me.Columns.Add(Me._columnPropertyid)
            ' set up resultset fields list
            BuildResultset()
            ' set up filter bucket 
            _filterBucket = new RelationPredicateBucket()
            BuildRelationSet()
            ' This runs after the schema, field list and filter bucket exist, so a handler can
            ' rely on all three.
            OnInitialized()
        End Sub

        ''' <summary>Initializes the members, after a clone action.</summary>
        Private Sub InitMembers()
            ' These names must match those set in InitClass, including the aliased
            ' ComparableDatesold and ComparablePricesold. An unknown name yields Nothing.
            Me._columnComparablepropertyid = Me.Columns("Comparablepropertyid")
            Me._columnComparableDatesold = Me.Columns("ComparableDatesold")
            Me._columnComparablePricesold = Me.Columns("ComparablePricesold")
            Me._columnPropertyid = Me.Columns("Propertyid")
            OnInitialized()
        End Sub

        ''' <summary>Sets up the custom property hashtables.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' _customProperties stays empty. A duplicate key in these Add calls would throw inside
            ' the shared constructor and leave the type unusable.
            _customProperties = New Hashtable()
            _fieldsCustomProperties = New Hashtable()
            Dim fieldHashtable As Hashtable = Nothing
            fieldHashtable = new Hashtable()
            _fieldsCustomProperties.Add("Comparablepropertyid", fieldHashtable)
            fieldHashtable = new Hashtable()
            _fieldsCustomProperties.Add("ComparableDatesold", fieldHashtable)
            fieldHashtable = new Hashtable()
            _fieldsCustomProperties.Add("ComparablePricesold", fieldHashtable)
            fieldHashtable = new Hashtable()
            _fieldsCustomProperties.Add("Propertyid", fieldHashtable)
        End Sub

        ''' <summary>Returns the type of the row of this typedlist.</summary>
        ''' <remarks>Method with better performance than the GetType() call</remarks>
        ''' <returns>Type instance of the row type for this typedlist rows</returns>
        Protected Overrides Function GetRowType() As System.Type
            ' Select creates its result arrays with this type, which the typed [Select] overloads
            ' rely on to cast them. It must name the same class NewRowFromBuilder creates.
            Return GetType(PropertyComparableRow)
        End Function

        ''' <summary>Clones this instance.</summary>
        ''' <returns>A clone of this instance</returns>
        Public Overrides Function Clone() As DataTable
            ' The clone's rows must be read through the clone's own columns, so InitMembers looks
            ' them up again by name on the clone.
            Dim toReturn As PropertyComparableTypedList = DirectCast(MyBase.Clone, PropertyComparableTypedList)
            toReturn.InitMembers()
            Return toReturn
        End Function

        ''' <summary>Creates a new instance of the DataTable class.</summary>
        ''' <returns>a new instance of a datatable with this schema.</returns>
        Protected Overrides Function CreateInstance() As DataTable
            ' The table is built through the parameterless constructor, so the new table has
            ' ObeyWeakRelations False regardless of this table's value.
            Return new PropertyComparableTypedList()
        End Function

#Region "Class Property Declarations"
        ''' <summary>Gets the amount of rows in this typedlist</summary>
        <Browsable(False)> _
        Public Overrides ReadOnly Property Count() As Integer
            Get
                ' The count includes rows marked Deleted until their changes are accepted.
                return Me.Rows.Count
            End Get
        End Property
        ''' <summary>Returns a hashtable containing the custom properties defined in this assembly for each of the fields
        ''' in an PropertyComparable row, mapped on fieldname. If a field has no custom properties defined, it won't be in the hashtable</summary>
        Public Shared ReadOnly Property CustomProperties() As Hashtable
            Get
                Return _customProperties
            End Get
        End Property
        ''' <summary>Returns a hashtable containing the custom properties defined in this assembly for fields
        ''' in the PropertyComparable table related to the type of this instance (so not per se in this typedlist). 
        ''' The hashtable is mapped on fieldname. If a field has no custom properties defined, it won't be in the hashtable</summary>
        <Browsable(False)> _
        Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
            Get
                return CustomProperties
            End Get
        End Property
        ''' <summary>Returns a hashtable containing the custom properties defined in this assembly for each of the fields
        ''' in an PropertyComparable row, mapped on fieldname. If a field has no custom properties defined, it won't be in the hashtable</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
            Get
                Return _fieldsCustomProperties
            End Get
        End Property
        ''' <summary>Returns a hashtable containing the custom properties defined in this assembly for the fields
        ''' in a PropertyComparable row, mapped on fieldname  related to the type of this instance (so not per se in this typedlist). 
        ''' The hashtable is mapped on fieldname. If a field has no custom properties defined, it won't be in the hashtable</summary>
        <Browsable(False)> _
        Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
            Get
                return FieldsCustomProperties
            End Get
        End Property
        ''' <summary>Gets the PropertyComparableRow object at index</summary>
        ''' <value>The index.</value>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PropertyComparableRow
            Get
                ' This is valid because NewRowFromBuilder makes every row a PropertyComparableRow.
                ' An index outside 0 to Count - 1 throws.
                return DirectCast(Me.Rows(index), PropertyComparableRow)
            End Get
        End Property
        ''' <summary>Property for accessing the DataColumn Comparablepropertyid</summary>
        Friend  ReadOnly Property ComparablepropertyidColumn() As DataColumn
            Get
                return Me._columnComparablepropertyid
            End Get
        End Property
        ''' <summary>Property for accessing the DataColumn ComparableDatesold</summary>
        Friend  ReadOnly Property ComparableDatesoldColumn() As DataColumn
            Get
                return Me._columnComparableDatesold
            End Get
        End Property
        ''' <summary>Property for accessing the DataColumn ComparablePricesold</summary>
        Friend  ReadOnly Property ComparablePricesoldColumn() As DataColumn
            Get
                return Me._columnComparablePricesold
            End Get
        End Property
        ''' <summary>Property for accessing the DataColumn Propertyid</summary>
        Friend  ReadOnly Property PropertyidColumn() As DataColumn
            Get
                return Me._columnPropertyid
            End Get
        End Property
#End Region

    End Class
    
#Region "Typed DataRow class"
	''' <summary>Represents one row of data in a typed table</summary>
    Public Class PropertyComparableRow
        Inherits DataRow
        
        Private  _parent As PropertyComparableTypedList
     
        ''' <summary>CTor</summary>
        ''' <param name="rowBuilder">the rowbuilder object to build this row</param>
        Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
            MyBase.New(rowBuilder)
                ' Typed accessors reach their columns through this cast, which fails if the row
                ' was built for a table of another type.
                _parent = DirectCast(Me.Table, PropertyComparableTypedList)
        End Sub
#Region "Class Property Declarations"
    ''' <summary>Gets / sets the value of field Comparablepropertyid. </summary>
    Public Property Comparablepropertyid() As String
        Get
            ' A NULL id reads as the String default from TypeDefaultValue.
            ' IsComparablepropertyidNull is the reliable NULL test.
            If (Me.IsComparablepropertyidNull) Then
                Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
            Else
                Return CType(Me(_parent.ComparablepropertyidColumn), System.String)
            End If
        End Get
        Set
            Me(_parent.ComparablepropertyidColumn) = value
        End Set
    End Property

    ''' <summary>Returns true if field Comparablepropertyid is NULL, false otherwise.</summary>
    Public Function IsComparablepropertyidNull() As Boolean
        Return Me.IsNull(_parent.ComparablepropertyidColumn)
    End Function

    ''' <summary>Sets field Comparablepropertyid to NULL.</summary>
    Public Sub SetComparablepropertyidNull()
        Me(_parent.ComparablepropertyidColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>Gets / sets the value of field Datesold. Alias is: ComparableDatesold</summary>
    Public Property ComparableDatesold() As System.DateTime
        Get
            ' A NULL sale date reads as the DateTime default from TypeDefaultValue, not DBNull.
            ' Check IsComparableDatesoldNull before using the date in comparisons or ordering.
            If (Me.IsComparableDatesoldNull) Then
                Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
            Else
                Return CType(Me(_parent.ComparableDatesoldColumn), System.DateTime)
            End If
        End Get
        Set
            Me(_parent.ComparableDatesoldColumn) = value
        End Set
    End Property

    ''' <summary>Returns true if field Datesold is NULL, false otherwise.</summary>
    Public Function IsComparableDatesoldNull() As Boolean
        Return Me.IsNull(_parent.ComparableDatesoldColumn)
    End Function

    ''' <summary>Sets field Datesold to NULL.</summary>
    Public Sub SetComparableDatesoldNull()
        Me(_parent.ComparableDatesoldColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>Gets / sets the value of field Pricesold. Alias is: ComparablePricesold</summary>
    Public Property ComparablePricesold() As Decimal
        Get
            ' A NULL price reads as the Decimal default. Only IsComparablePricesoldNull separates
            ' it from a stored price of that value, which matters before summing or averaging
            ' prices.
            If (Me.IsComparablePricesoldNull) Then
                Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
            Else
                Return CType(Me(_parent.ComparablePricesoldColumn), System.Decimal)
            End If
        End Get
        Set
            Me(_parent.ComparablePricesoldColumn) = value
        End Set
    End Property

    ''' <summary>Returns true if field Pricesold is NULL, false otherwise.</summary>
    Public Function IsComparablePricesoldNull() As Boolean
        Return Me.IsNull(_parent.ComparablePricesoldColumn)
    End Function

    ''' <summary>Sets field Pricesold to NULL.</summary>
    Public Sub SetComparablePricesoldNull()
        Me(_parent.ComparablePricesoldColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>Gets / sets the value of field Propertyid. </summary>
    Public Property Propertyid() As String
        Get
            If (Me.IsPropertyidNull) Then
                Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
            Else
                Return CType(Me(_parent.PropertyidColumn), System.String)
            End If
        End Get
        Set
            Me(_parent.PropertyidColumn) = value
        End Set
    End Property

    ''' <summary>Returns true if field Propertyid is NULL, false otherwise.</summary>
    Public Function IsPropertyidNull() As Boolean
        Return Me.IsNull(_parent.PropertyidColumn)
    End Function

    ''' <summary>Sets field Propertyid to NULL.</summary>
    Public Sub SetPropertyidNull()
        Me(_parent.PropertyidColumn) = System.Convert.DBNull
    End Sub


#End Region
    End Class
#End Region
    
End Namespace
#End Region
