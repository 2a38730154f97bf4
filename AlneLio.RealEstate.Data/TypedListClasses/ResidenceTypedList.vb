Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Collections
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses


namespace TypedListClasses

	''' <summary> A typed DataTable</summary>
	<Serializable(), _
	 System.ComponentModel.DesignerCategory("Code"), _
	 ToolboxItem(true), _
	 System.ComponentModel.DesignTimeVisible(true)>  _
	Public Class ResidenceTypedList
		Inherits TypedListBase2
		Implements IEnumerable, ITypedListLgp2


#Region " Class Member Declarations "
		Private _columnResidenceAddress, _columnResidenceCity, _columnResidenceState, _columnResidenceZip, _columnResidenceCounty, _columnContact, _columnLandlordname, _columnLandlordphone, _columnLandlordfax, _columnYearslived, _columnMonthlypayment, _columnLandlordcontact, _columnBeginningdate, _columnEndingdate, _columnRental As DataColumn
		Private _fields As ResultsetFields
		Private _filterBucket As IRelationPredicateBucket
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		''' <summary>
		''' Must equal the number of DataColumns added in InitClass and the field count passed to
		''' ResultsetFields in BuildResultset, which is written there as the literal 15.
		''' </summary>
		Const AmountOfFields As Integer = 15
#End Region

#Region " Shared Class Constructor "
		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this type is created. </summary>
		Shared Sub New()
			' This runs once per application domain, before the first instance is created or a
			' shared member is used. The hashtables are therefore shared by all instances.
			SetupCustomPropertyHashtables()
		End Sub
#End Region

#Region " Class Constructors "
		''' <summary>Creates a new instance of the ResidenceTypedList class.</summary>
		Public Sub New()
			MyBase.new("Residence")
			InitClass(False)
		End Sub


		''' <summary>Creates new instance of ResidenceTypedList class and allows to specify whether to obey the weak relations the entity this class is based on has.</summary>
		''' <param name="obeyWeakRelations">specifies whether to un-setup relations in related entities which are weak and point to entities of this type, when an entity of this type is deleted or refetched.</param>
		Public Sub New(ByVal obeyWeakRelations As Boolean)
			MyBase.New("Residence")
			InitClass(obeyWeakRelations)
		End Sub


		''' <summary>Protected constructor for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.new(info, context)
			' This constructor never calls InitClass, so the columns come back from the serialized
			' data. InitMembers rebinds the column fields to them by name, and BuildResultset
			' recreates _fields. With any other optimization setting, neither step runs here, and
			' the column fields and _fields stay Nothing.
			If (SerializationHelper.Optimization = SerializationOptimization.None) Then
				InitMembers()
				BuildResultset()
			End If
		End Sub
#End Region

#Region " Class Implementation "
		''' <summary>See comments on base class method.</summary>
		Public Function GetFieldsInfo() As IEntityFields2 Implements ITypedListLgp2.GetFieldsInfo
			Return Me._fields
		End Function


		''' <summary>See comments on base class method.</summary>
		Public Function GetRelationInfo() As IRelationPredicateBucket Implements ITypedListLgp2.GetRelationInfo
			' A fresh bucket is built on every call, so predicates a previous caller added do not
			' carry over. ObeyWeakRelations is read at call time.
			Me._filterBucket = New RelationPredicateBucket()
			BuildRelationSet()
			Return Me._filterBucket
		End Function


		''' <summary>Returns an enumerator providing enumeration on the rows of this typed list. This makes it possible to use this typed list
		''' with for .. each (vb.net ) or foreach (c#) non-lgp code.</summary>
		Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
			' Adding or removing rows while this enumerator is in use makes the next MoveNext
			' throw.
			Return MyBase.Rows.GetEnumerator()
		End Function


		''' <summary>Gets the ResidenceRow object at the index specified. To loop over all rows, use an enumerator of this class</summary>
		Default Public ReadOnly Property Item(ByVal index As Integer) As ResidenceRow
			Get
				' An index outside 0 to Count - 1 throws IndexOutOfRangeException.
				Return DirectCast(MyBase.Rows(index), ResidenceRow)
			End Get
		End Property


		''' <summary>Selects all rows from the DataTable.</summary>
		Public Overloads Function [Select]() As ResidenceRow()
			' An empty table gives an empty ResidenceRow array, not Nothing.
			Return DirectCast(MyBase.Select(), ResidenceRow())
		End Function

		''' <summary>Selects a set of rows from the DataTable based on the specified filter.</summary>
		Public Overloads Function [Select](ByVal filterExpression As String) As ResidenceRow()
			Return DirectCast(MyBase.Select(filterExpression), ResidenceRow())
		End Function

		''' <summary>Selects a set of rows from the DataTable based on the specified filter and sort order.</summary>
		Public Overloads Function [Select](ByVal filterExpression As String, ByVal sort As String) As ResidenceRow()
			Return DirectCast(MyBase.Select(filterExpression, sort), ResidenceRow())
		End Function

		''' <summary>Selects a set of rows from the DataTable based on the specified filter and sort order.</summary>
		Public Overloads Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As ResidenceRow()
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), ResidenceRow())
		End Function


		''' <summary>Creates a new ResidenceRow instance</summary>
		''' <param name="rowBuilder">DataRowBuilder to use as base </param>
		''' <returns>new instance of ResidenceRow</returns>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row created for this table goes through here, so all rows are ResidenceRow
			' instances. The DirectCast calls in Item and Select depend on this.
			Return New ResidenceRow(rowBuilder)
		End Function


		''' <summary>Creates the relations collection to be used by the fetch logic. </summary>
		Private Sub BuildRelationSet()
			' The OnRelationSetBuilt hook runs after ObeyWeakRelations is copied, so an override
			' sees the final setting.
			Me._filterBucket.Relations.ObeyWeakRelations = Me.ObeyWeakRelations
			OnRelationSetBuilt(Me._filterBucket.Relations)
		End Sub


		''' <summary>Constructs the resultset fields list and the relations which are used to select the entity data. </summary>
		Private Sub BuildResultset()
			Me._fields = New ResultsetFields(15)
			' Each index and alias mirrors the column order and column names added in InitClass.
			' Keep the two lists in step when adding, removing or reordering a field.
			Me._fields.DefineField(ResidenceFields.Address, 0, "ResidenceAddress", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.City, 1, "ResidenceCity", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.State, 2, "ResidenceState", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Zip, 3, "ResidenceZip", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.County, 4, "ResidenceCounty", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Contact, 5, "Contact", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Landlordname, 6, "Landlordname", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Landlordphone, 7, "Landlordphone", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Landlordfax, 8, "Landlordfax", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Yearslived, 9, "Yearslived", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Monthlypayment, 10, "Monthlypayment", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Landlordcontact, 11, "Landlordcontact", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Beginningdate, 12, "Beginningdate", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Endingdate, 13, "Endingdate", "", AggregateFunction.None)
			Me._fields.DefineField(ResidenceFields.Rental, 14, "Rental", "", AggregateFunction.None)
			' The OnResultsetBuilt hook runs after all 15 fields are defined.
			OnResultsetBuilt(Me._fields)
		End Sub


		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClass(ByVal obeyWeakRelations As Boolean)
			MyBase.TableName = "Residence"
			' This must be set before BuildRelationSet runs below, because that method copies the
			' value into the bucket's relations.
			Me.ObeyWeakRelations = obeyWeakRelations
			Me._columnResidenceAddress = New System.Data.DataColumn("ResidenceAddress", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' Every column is marked ReadOnly. Values are set when rows are loaded, and assigning
			' a column value on an existing row afterwards throws ReadOnlyException.
			Me._columnResidenceAddress.ReadOnly = True
			Me._columnResidenceAddress.Caption = "Address"
			MyBase.Columns.Add(Me._columnResidenceAddress)

			Me._columnResidenceCity = New System.Data.DataColumn("ResidenceCity", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnResidenceCity.ReadOnly = True
			Me._columnResidenceCity.Caption = "City"
			MyBase.Columns.Add(Me._columnResidenceCity)

			Me._columnResidenceState = New System.Data.DataColumn("ResidenceState", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnResidenceState.ReadOnly = True
			Me._columnResidenceState.Caption = "State"
			MyBase.Columns.Add(Me._columnResidenceState)

			Me._columnResidenceZip = New System.Data.DataColumn("ResidenceZip", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnResidenceZip.ReadOnly = True
			Me._columnResidenceZip.Caption = "Zip"
			MyBase.Columns.Add(Me._columnResidenceZip)

			Me._columnResidenceCounty = New System.Data.DataColumn("ResidenceCounty", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnResidenceCounty.ReadOnly = True
			Me._columnResidenceCounty.Caption = "County"
			MyBase.Columns.Add(Me._columnResidenceCounty)

			Me._columnContact = New System.Data.DataColumn("Contact", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnContact.ReadOnly = True
			Me._columnContact.Caption = "Contact"
			MyBase.Columns.Add(Me._columnContact)

			Me._columnLandlordname = New System.Data.DataColumn("Landlordname", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnLandlordname.ReadOnly = True
			Me._columnLandlordname.Caption = "Landlordname"
			MyBase.Columns.Add(Me._columnLandlordname)

			Me._columnLandlordphone = New System.Data.DataColumn("Landlordphone", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnLandlordphone.ReadOnly = True
			Me._columnLandlordphone.Caption = "Landlordphone"
			MyBase.Columns.Add(Me._columnLandlordphone)

			Me._columnLandlordfax = New System.Data.DataColumn("Landlordfax", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnLandlordfax.ReadOnly = True
			Me._columnLandlordfax.Caption = "Landlordfax"
			MyBase.Columns.Add(Me._columnLandlordfax)

			' Decimal allows fractional years. Like the other columns, it can hold DBNull, so
			' check for that before casting a value.
			Me._columnYearslived = New System.Data.DataColumn("Yearslived", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			Me._columnYearslived.ReadOnly = True
			Me._columnYearslived.Caption = "Yearslived"
			MyBase.Columns.Add(Me._columnYearslived)

			Me._columnMonthlypayment = New System.Data.DataColumn("Monthlypayment", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			Me._columnMonthlypayment.ReadOnly = True
			Me._columnMonthlypayment.Caption = "Monthlypayment"
			MyBase.Columns.Add(Me._columnMonthlypayment)

			Me._columnLandlordcontact = New System.Data.DataColumn("Landlordcontact", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnLandlordcontact.ReadOnly = True
			Me._columnLandlordcontact.Caption = "Landlordcontact"
			MyBase.Columns.Add(Me._columnLandlordcontact)

			' The beginning and ending dates may each be DBNull. Nothing here requires the ending
			' date to fall after the beginning date.
			Me._columnBeginningdate = New System.Data.DataColumn("Beginningdate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			Me._columnBeginningdate.ReadOnly = True
			Me._columnBeginningdate.Caption = "Beginningdate"
			MyBase.Columns.Add(Me._columnBeginningdate)

			Me._columnEndingdate = New System.Data.DataColumn("Endingdate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			Me._columnEndingdate.ReadOnly = True
			Me._columnEndingdate.Caption = "Endingdate"
			MyBase.Columns.Add(Me._columnEndingdate)

			Me._columnRental = New System.Data.DataColumn("Rental", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			Me._columnRental.ReadOnly = True
			Me._columnRental.Caption = "Rental"
			MyBase.Columns.Add(Me._columnRental)

			' The order matters: the columns exist first, then the resultset fields and relation
			' bucket are built, and OnInitialized runs last so its hook sees a fully set-up table.
			BuildResultset()
			Me._filterBucket = New RelationPredicateBucket()
			BuildRelationSet()
			Me.OnInitialized()
		End Sub


		''' <summary>Initializes member variables after Initialize Class was executed</summary>
		Private Sub InitMembers()
			' A name lookup returns Nothing for an unknown column name, so these strings must
			' match the names given to the columns in InitClass.
			Me._columnResidenceAddress = MyBase.Columns("ResidenceAddress")
			Me._columnResidenceCity = MyBase.Columns("ResidenceCity")
			Me._columnResidenceState = MyBase.Columns("ResidenceState")
			Me._columnResidenceZip = MyBase.Columns("ResidenceZip")
			Me._columnResidenceCounty = MyBase.Columns("ResidenceCounty")
			Me._columnContact = MyBase.Columns("Contact")
			Me._columnLandlordname = MyBase.Columns("Landlordname")
			Me._columnLandlordphone = MyBase.Columns("Landlordphone")
			Me._columnLandlordfax = MyBase.Columns("Landlordfax")
			Me._columnYearslived = MyBase.Columns("Yearslived")
			Me._columnMonthlypayment = MyBase.Columns("Monthlypayment")
			Me._columnLandlordcontact = MyBase.Columns("Landlordcontact")
			Me._columnBeginningdate = MyBase.Columns("Beginningdate")
			Me._columnEndingdate = MyBase.Columns("Endingdate")
			Me._columnRental = MyBase.Columns("Rental")
			' OnInitialized runs here as well, so its hook also fires after deserialization and
			' Clone, not only after InitClass.
			Me.OnInitialized()
		End Sub


		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty hashtable, keyed by the same alias used for the
			' column. A lookup by any of the 15 names never returns Nothing.
			_customProperties = new Hashtable()
			_fieldsCustomProperties = new Hashtable()
			Dim fieldHashtable As Hashtable = Nothing

			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("ResidenceAddress", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("ResidenceCity", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("ResidenceState", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("ResidenceZip", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("ResidenceCounty", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Contact", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Landlordname", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Landlordphone", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Landlordfax", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Yearslived", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Monthlypayment", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Landlordcontact", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Beginningdate", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Endingdate", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("Rental", fieldHashtable)
		End Sub
		
		''' <summary>Gets the type of the DataRow this table contains. Used by Clone()</summary>
		Protected Overrides Function GetRowType() As Type
			' Arrays returned by DataTable.Select are created with this row type. That is what
			' lets the Select overloads cast the result to ResidenceRow() without an
			' InvalidCastException.
			Return GetType(ResidenceRow)
		End Function
		
		''' <summary>Clones the structure of this table, including all Table Mappings, Default Views and additional typed properties.</summary>
		Public Overrides Function Clone() As DataTable
			' InitMembers points the column fields at the clone's own columns. Without it, the
			' Friend column properties of the clone would return Nothing.
			Dim toReturn As ResidenceTypedList = DirectCast(MyBase.Clone(), ResidenceTypedList)
			toReturn.InitMembers()
			Return toReturn
		End Function
		
		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' The new instance is created through the parameterless constructor, so it starts with
			' ObeyWeakRelations set to False.
			Return New ResidenceTypedList()
		End Function
		
		''' <summary>Returns custom properties for specific fields stored in the datatable columns for a field, e.g. 'IsNullable'.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary>Returns custom properties for specific fields stored in the datatable columns for a field, e.g. 'IsNullable'. 
		''' These properties are filled by a designer tool and are added to this datatable when it's created. The returned hashtable contains
		''' the properties per field name, and per property name.</summary>
		<Browsable(False)>  _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				' The instance property returns the same shared table as FieldsCustomProperties,
				' so changes made through it are visible to every instance.
				Return ResidenceTypedList.FieldsCustomProperties()
			End Get
		End Property
		
		''' <summary>Returns custom properties for this DataTable which apply to the datatable as a whole, e.g. 'DatabaseSchemaName'.</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property
		
		''' <summary>Returns custom properties for this DataTable which apply to the datatable as a whole, e.g. 'DatabaseSchemaName'. These
		''' properties are filled by a designer tool and are added to this datatable when it's created.</summary>
		<Browsable(False)>  _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				Return ResidenceTypedList.CustomProperties()
			End Get
		End Property
		
		''' <summary>Returns the amount of rows in this table. For the amount of rows objects in the set with which this table was filled
		''' with, use 'RelatedCollection.Count' instead.</summary>
		<Browsable(False)>  _
		Public Overrides ReadOnly Property Count() As Integer
			Get
				' This counts the rows in the table, not the entities in the set used to fill it.
				Return MyBase.Rows.Count
			End Get
		End Property
		
		Friend ReadOnly Property ResidenceAddressColumn() As DataColumn
			Get
				Return Me._columnResidenceAddress
			End Get
		End Property

		Friend ReadOnly Property ResidenceCityColumn() As DataColumn
			Get
				Return Me._columnResidenceCity
			End Get
		End Property

		Friend ReadOnly Property ResidenceStateColumn() As DataColumn
			Get
				Return Me._columnResidenceState
			End Get
		End Property

		Friend ReadOnly Property ResidenceZipColumn() As DataColumn
			Get
				Return Me._columnResidenceZip
			End Get
		End Property

		Friend ReadOnly Property ResidenceCountyColumn() As DataColumn
			Get
				Return Me._columnResidenceCounty
			End Get
		End Property

		Friend ReadOnly Property ContactColumn() As DataColumn
			Get
				Return Me._columnContact
			End Get
		End Property

		Friend ReadOnly Property LandlordnameColumn() As DataColumn
			Get
				Return Me._columnLandlordname
			End Get
		End Property

		Friend ReadOnly Property LandlordphoneColumn() As DataColumn
			Get
				Return Me._columnLandlordphone
			End Get
		End Property

		Friend ReadOnly Property LandlordfaxColumn() As DataColumn
			Get
				Return Me._columnLandlordfax
			End Get
		End Property

		Friend ReadOnly Property YearslivedColumn() As DataColumn
			Get
				Return Me._columnYearslived
			End Get
		End Property

		Friend ReadOnly Property MonthlypaymentColumn() As DataColumn
			Get
				Return Me._columnMonthlypayment
			End Get
		End Property

		Friend ReadOnly Property LandlordcontactColumn() As DataColumn
			Get
				Return Me._columnLandlordcontact
			End Get
		End Property

		Friend ReadOnly Property BeginningdateColumn() As DataColumn
			Get
				Return Me._columnBeginningdate
			End Get
		End Property

		Friend ReadOnly Property EndingdateColumn() As DataColumn
			Get
				Return Me._columnEndingdate
			End Get
		End Property

		Friend ReadOnly Property RentalColumn() As DataColumn
			Get
				Return Me._columnRental
			End Get
		End Property

#End Region
	End Class


End Namespace
