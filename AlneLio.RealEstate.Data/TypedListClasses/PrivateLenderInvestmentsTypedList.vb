Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Text
Imports System.ComponentModel


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses


#Region "PrivateLenderInvestmentsTypedList"


Namespace TypedListClasses
    ''' <summary>
    ''' Typed DataTable with three read-only columns, all projected from a single entity.
    ''' GetFieldsInfo and GetRelationInfo supply the field list and relations for the fetch that
    ''' fills it.
    ''' </summary>
    <Serializable(), DesignerCategory("Code"), ToolboxItem(True), DesignTimeVisible(True)> Public Class PrivateLenderInvestmentsTypedList
        Inherits TypedListBase2
        Implements IEnumerable, ITypedListLgp2

#Region "Class Member Declarations"
        Private _columnPrivatelender As DataColumn
        Private _columnAmount As DataColumn
        Private _columnInvestmenttype As DataColumn
        Private _fields As ResultsetFields
        Private _filterBucket As IRelationPredicateBucket
        ''' <summary>
        ''' These are shared by every instance of this class, so a change made through one instance
        ''' is seen by all.
        ''' </summary>
        Private Shared _customProperties As Hashtable
        Private Shared _fieldsCustomProperties As Hashtable
        Private Const AmountOfFields As Integer = 3
#End Region

#Region "Shared Methods"
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub
#End Region

        ''' <summary>CTor</summary>
        Public Sub New()
            MyBase.new("PrivateLenderInvestments")
            InitClass(false)
        End Sub
        ''' <summary>CTor</summary>
        Public Sub New(ByVal obeyWeakRelations As Boolean)
            MyBase.new("PrivateLenderInvestments")
            Me.InitClass(obeyWeakRelations)
        End Sub
        ''' <summary>Constructor which is used during deserialization of the typedlist</summary>
        ''' <param name="info"><see cref="SerializationInfo"/> instance containing the serialized data provided with GetObjectData()</param>
        ''' <param name="context"><see cref="StreamingContext"/> instance containing the serialized data provided with ISerializable.GetObjectData()</param>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            ' Column references and the field list are rebuilt here only when serialization
            ' optimization is off; with it on, this constructor leaves them unset. _filterBucket
            ' is not restored, but GetRelationInfo creates its own.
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
            ' Each call replaces the stored bucket with a new one, so predicates added to a bucket
            ' returned by an earlier call are not carried into this one.
            _filterBucket = new RelationPredicateBucket()
            BuildRelationSet()
            return _filterBucket
        End Function
        ''' <summary>Gets an enumerator which enumerates over  all the rows in the datatable.</summary>
        ''' <returns>Enumerator to enumerate over the rows.</returns>
        Public Overloads Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function
        Public Shadows Function [Select]() as PrivateLenderInvestmentsRow()
            return DirectCast(MyBase.Select(), PrivateLenderInvestmentsRow())
        End Function

        Public Shadows Function [Select](filterExpression As String) as PrivateLenderInvestmentsRow()
            return DirectCast(MyBase.Select(filterExpression), PrivateLenderInvestmentsRow())
        End Function

        Public Shadows Function [Select](filterExpression As String, sort As String) as PrivateLenderInvestmentsRow()
            return DirectCast(MyBase.Select(filterExpression, sort), PrivateLenderInvestmentsRow())
        End Function

        ''' <summary>
        ''' filterExpression and sort use DataTable expression syntax on the column names. An empty
        ''' filter matches every row, and a malformed one throws.
        ''' </summary>
        Public Shadows Function [Select](filterExpression As String, sort As String, 
               recordStates As DataViewRowState) as PrivateLenderInvestmentsRow()
            return DirectCast(MyBase.Select(filterExpression, sort, recordStates), PrivateLenderInvestmentsRow())
        End Function
        ''' <summary>Creates a new typedliststyped row during a collection action</summary>
        ''' <param name="rowBuilder">The row builder.</param>
        ''' <returns>a new PrivateLenderInvestmentsRow.</returns>
        Protected Overrides Function NewRowFromBuilder(rowBuilder As DataRowBuilder) As DataRow
            return new PrivateLenderInvestmentsRow(rowBuilder)
        End Function
#End Region

        ''' <summary>Builds the relation set which is used by this typedlist. We need it here to be able to apply a filter</summary>
        Private Sub BuildRelationSet()
            ' No relations are added because all three fields come from InvestmentFields, so the
            ' query joins nothing.
            _filterBucket.Relations.ObeyWeakRelations = ObeyWeakRelations
            OnRelationSetBuilt(_filterBucket.Relations)
        End Sub
        ''' <summary>Builds the resultset field list which is used to project the resultset to this typedlist</summary>
        Private Sub BuildResultset()
            ' AmountOfFields must equal the number of DefineField calls, with each index 0 to 2
            ' used once. Field names must match the DataColumn names in InitClass so each
            ' projected value lands in its column.
            _fields = new ResultsetFields(AmountOfFields)
            _fields.DefineField(InvestmentFields.Privatelender, 0, "Privatelender", "", AggregateFunction.None)
            _fields.DefineField(InvestmentFields.Amount, 1, "Amount", "", AggregateFunction.None)
            _fields.DefineField(InvestmentFields.Investmenttype, 2, "Investmenttype", "", AggregateFunction.None)
            OnResultsetBuilt(_fields)
        End Sub
        
        ''' <summary>Initializes the class by creating the datatable schema and setting up members</summary>
        ''' <param name="obeyWeakRelations">bool which will be passed on to ObeyWeakRelations property</param>
        Protected Overrides Sub InitClass(obeyWeakRelations As Boolean)
            Me.TableName = "PrivateLenderInvestments"
            MyBase.ObeyWeakRelations = obeyWeakRelations
            ' column init
            Me._columnPrivatelender = New DataColumn("Privatelender", GetType(System.String), Nothing, MappingType.Element)
            ' With ReadOnly set, assigning through a row setter or a Set...Null method raises an
            ' exception once the row belongs to the table.
            Me._columnPrivatelender.ReadOnly = True
            Me._columnPrivatelender.Caption = "Privatelender"
            Me.Columns.Add(Me._columnPrivatelender)
            Me._columnAmount = New DataColumn("Amount", GetType(System.Decimal), Nothing, MappingType.Element)
            Me._columnAmount.ReadOnly = True
            Me._columnAmount.Caption = "Amount"
            Me.Columns.Add(Me._columnAmount)
            Me._columnInvestmenttype = New DataColumn("Investmenttype", GetType(System.String), Nothing, MappingType.Element)
            Me._columnInvestmenttype.ReadOnly = True
            Me._columnInvestmenttype.Caption = "Investmenttype"
            Me.Columns.Add(Me._columnInvestmenttype)
            ' set up resultset fields list
            BuildResultset()
            ' set up filter bucket 
            _filterBucket = new RelationPredicateBucket()
            BuildRelationSet()
            ' OnInitialized runs last so a handler finds the columns, field list and filter bucket
            ' already built.
            OnInitialized()
        End Sub

        ''' <summary>Initializes the members, after a clone action.</summary>
        Private Sub InitMembers()
            ' Lookups are by column name, so these names must match the ones given in InitClass.
            ' An unknown name yields Nothing.
            Me._columnPrivatelender = Me.Columns("Privatelender")
            Me._columnAmount = Me.Columns("Amount")
            Me._columnInvestmenttype = Me.Columns("Investmenttype")
            OnInitialized()
        End Sub

        ''' <summary>Sets up the custom property hashtables.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' _customProperties stays empty. Each field gets its own empty table. Keys must be
            ' unique, since a duplicate Add throws and would fail the shared constructor, leaving
            ' the type unusable.
            _customProperties = New Hashtable()
            _fieldsCustomProperties = New Hashtable()
            Dim fieldHashtable As Hashtable = Nothing
            fieldHashtable = new Hashtable()
            _fieldsCustomProperties.Add("Privatelender", fieldHashtable)
            fieldHashtable = new Hashtable()
            _fieldsCustomProperties.Add("Amount", fieldHashtable)
            fieldHashtable = new Hashtable()
            _fieldsCustomProperties.Add("Investmenttype", fieldHashtable)
        End Sub

        ''' <summary>Returns the type of the row of this typedlist.</summary>
        ''' <remarks>Method with better performance than the GetType() call</remarks>
        ''' <returns>Type instance of the row type for this typedlist rows</returns>
        Protected Overrides Function GetRowType() As System.Type
            ' Select builds its result arrays with this row type, which is what lets the typed
            ' [Select] overloads cast them. Keep it in step with NewRowFromBuilder.
            Return GetType(PrivateLenderInvestmentsRow)
        End Function

        ''' <summary>Clones this instance.</summary>
        ''' <returns>A clone of this instance</returns>
        Public Overrides Function Clone() As DataTable
            ' InitMembers points the column fields at the clone's own columns, looked up by name,
            ' so the clone's typed row accessors use columns that belong to the clone.
            Dim toReturn As PrivateLenderInvestmentsTypedList = DirectCast(MyBase.Clone, PrivateLenderInvestmentsTypedList)
            toReturn.InitMembers()
            Return toReturn
        End Function

        ''' <summary>Creates a new instance of the DataTable class.</summary>
        ''' <returns>a new instance of a datatable with this schema.</returns>
        Protected Overrides Function CreateInstance() As DataTable
            ' This always goes through the parameterless constructor, so the new table starts with
            ' ObeyWeakRelations False whatever this table's setting.
            Return new PrivateLenderInvestmentsTypedList()
        End Function

#Region "Class Property Declarations"
        ''' <summary>Gets the amount of rows in this typedlist</summary>
        <Browsable(False)> _
        Public Overrides ReadOnly Property Count() As Integer
            Get
                ' Rows.Count also counts rows marked Deleted until their changes are accepted.
                return Me.Rows.Count
            End Get
        End Property
        ''' <summary>Returns a hashtable containing the custom properties defined in this assembly for each of the fields
        ''' in an PrivateLenderInvestments row, mapped on fieldname. If a field has no custom properties defined, it won't be in the hashtable</summary>
        Public Shared ReadOnly Property CustomProperties() As Hashtable
            Get
                Return _customProperties
            End Get
        End Property
        ''' <summary>Returns a hashtable containing the custom properties defined in this assembly for fields
        ''' in the PrivateLenderInvestments table related to the type of this instance (so not per se in this typedlist). 
        ''' The hashtable is mapped on fieldname. If a field has no custom properties defined, it won't be in the hashtable</summary>
        <Browsable(False)> _
        Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
            Get
                return CustomProperties
            End Get
        End Property
        ''' <summary>Returns a hashtable containing the custom properties defined in this assembly for each of the fields
        ''' in an PrivateLenderInvestments row, mapped on fieldname. If a field has no custom properties defined, it won't be in the hashtable</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
            Get
                Return _fieldsCustomProperties
            End Get
        End Property
        ''' <summary>Returns a hashtable containing the custom properties defined in this assembly for the fields
        ''' in a PrivateLenderInvestments row, mapped on fieldname  related to the type of this instance (so not per se in this typedlist). 
        ''' The hashtable is mapped on fieldname. If a field has no custom properties defined, it won't be in the hashtable</summary>
        <Browsable(False)> _
        Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
            Get
                return FieldsCustomProperties
            End Get
        End Property
        ''' <summary>Gets the PrivateLenderInvestmentsRow object at index</summary>
        ''' <value>The index.</value>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PrivateLenderInvestmentsRow
            Get
                ' The cast holds because NewRowFromBuilder creates every row as this type. An
                ' index outside 0 to Count - 1 throws.
                return DirectCast(Me.Rows(index), PrivateLenderInvestmentsRow)
            End Get
        End Property
        ''' <summary>Property for accessing the DataColumn Privatelender</summary>
        Friend  ReadOnly Property PrivatelenderColumn() As DataColumn
            Get
                return Me._columnPrivatelender
            End Get
        End Property
        ''' <summary>Property for accessing the DataColumn Amount</summary>
        Friend  ReadOnly Property AmountColumn() As DataColumn
            Get
                return Me._columnAmount
            End Get
        End Property
        ''' <summary>Property for accessing the DataColumn Investmenttype</summary>
        Friend  ReadOnly Property InvestmenttypeColumn() As DataColumn
            Get
                return Me._columnInvestmenttype
            End Get
        End Property
#End Region

    End Class
    
#Region "Typed DataRow class"
	''' <summary>Represents one row of data in a typed table</summary>
    Public Class PrivateLenderInvestmentsRow
        Inherits DataRow
        
        Private  _parent As PrivateLenderInvestmentsTypedList
     
        ''' <summary>CTor</summary>
        ''' <param name="rowBuilder">the rowbuilder object to build this row</param>
        Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
            MyBase.New(rowBuilder)
                ' The row keeps its table, cast to the typed list, to reach the column fields. The
                ' cast fails for a row built by any other table type.
                _parent = DirectCast(Me.Table, PrivateLenderInvestmentsTypedList)
        End Sub
#Region "Class Property Declarations"
    ''' <summary>Gets / sets the value of field Privatelender. </summary>
    Public Property Privatelender() As String
        Get
            ' NULL is returned as the default from TypeDefaultValue rather than DBNull, so use
            ' IsPrivatelenderNull to tell NULL from a stored value equal to that default.
            If (Me.IsPrivatelenderNull) Then
                Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
            Else
                Return CType(Me(_parent.PrivatelenderColumn), System.String)
            End If
        End Get
        Set
            Me(_parent.PrivatelenderColumn) = value
        End Set
    End Property

    ''' <summary>Returns true if field Privatelender is NULL, false otherwise.</summary>
    Public Function IsPrivatelenderNull() As Boolean
        Return Me.IsNull(_parent.PrivatelenderColumn)
    End Function

    ''' <summary>Sets field Privatelender to NULL.</summary>
    Public Sub SetPrivatelenderNull()
        Me(_parent.PrivatelenderColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>Gets / sets the value of field Amount. </summary>
    Public Property Amount() As Decimal
        Get
            ' As with Privatelender, NULL reads as the Decimal default. Only IsAmountNull tells it
            ' apart from a stored amount of that value.
            If (Me.IsAmountNull) Then
                Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
            Else
                Return CType(Me(_parent.AmountColumn), System.Decimal)
            End If
        End Get
        Set
            Me(_parent.AmountColumn) = value
        End Set
    End Property

    ''' <summary>Returns true if field Amount is NULL, false otherwise.</summary>
    Public Function IsAmountNull() As Boolean
        Return Me.IsNull(_parent.AmountColumn)
    End Function

    ''' <summary>Sets field Amount to NULL.</summary>
    Public Sub SetAmountNull()
        Me(_parent.AmountColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>Gets / sets the value of field Investmenttype. </summary>
    Public Property Investmenttype() As String
        Get
            If (Me.IsInvestmenttypeNull) Then
                Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
            Else
                Return CType(Me(_parent.InvestmenttypeColumn), System.String)
            End If
        End Get
        Set
            Me(_parent.InvestmenttypeColumn) = value
        End Set
    End Property

    ''' <summary>Returns true if field Investmenttype is NULL, false otherwise.</summary>
    Public Function IsInvestmenttypeNull() As Boolean
        Return Me.IsNull(_parent.InvestmenttypeColumn)
    End Function

    ''' <summary>Sets field Investmenttype to NULL.</summary>
    Public Sub SetInvestmenttypeNull()
        Me(_parent.InvestmenttypeColumn) = System.Convert.DBNull
    End Sub


#End Region
    End Class
#End Region
    
End Namespace
#End Region
