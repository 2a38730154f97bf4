' Builds a read-only DataTable of sixteen buyer columns and pairs it with a matching set of ORM
' resultset fields, so a fetch can fill rows that are read back as BuyerRow objects. The public
' constructors run InitClass, which adds the columns and then calls BuildResultset and
' BuildRelationSet. The deserialization constructor and Clone instead rebind the column fields by
' name through InitMembers. Column names, resultset aliases and custom-property keys all use the
' same sixteen strings, so renaming one means changing it everywhere. The two Shared hashtables
' are built once per type and are shared by every instance.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.CodeDom
Imports System.Drawing

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace TypedListClasses
	''' <summary>Typed list of type 'BuyerTypedList'</summary>
	<Serializable(), DesignTimeVisible(True), DesignerCategory("Code"), ToolboxItem(True) > _
	Public Class BuyerTypedList
		Inherits TypedListBase2
		Implements System.Collections.IEnumerable, ITypedListLgp2

#Region "Class Member Declarations"
		''' <summary>
		''' Cached column references used by the Friend accessors below. They are set when InitClass
		''' creates the columns, or set again by InitMembers from the columns already in the table.
		''' </summary>
		Private _columnPricerange As DataColumn
		Private _columnDownpayment As DataColumn
		Private _columnSocialsecurity As DataColumn
		Private _columnCreditscore As DataColumn
		Private _columnFundingtype As DataColumn
		Private _columnMonthlyincome As DataColumn
		Private _columnMonthlypayment As DataColumn
		Private _columnIncometype As DataColumn
		Private _columnBuyerLeadtype As DataColumn
		Private _columnCompanyname As DataColumn
		Private _columnMincashflow As DataColumn
		Private _columnPropertyamount As DataColumn
		Private _columnMoveindate As DataColumn
		Private _columnWorktype As DataColumn
		Private _columnMinimumprofit As DataColumn
		Private _columnBuyerid As DataColumn
		''' <summary>
		''' Holds sixteen field definitions whose indexes 0 to 15 follow the same order as the
		''' columns added in InitClass.
		''' </summary>
		Private _fields As AlneLio.RealEstate.Data.HelperClasses.ResultsetFields
		''' <summary>
		''' Replaced by a new bucket in InitClass and again on every GetRelationInfo call, so the
		''' value seen here is whichever bucket was built last.
		''' </summary>
		Private _filterBucket As IRelationPredicateBucket
		''' <summary>
		''' Shared by every instance of this type. Changes made through CustomProperties are visible
		''' from all tables.
		''' </summary>
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable

#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this type is used.</summary>
		Shared Sub New()
			' The runtime runs this once, before the first instance or Shared member is used, so
			' both hashtables exist before any property reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' Weak relations are off by default. The overload below lets the caller choose.
			MyBase.New("Buyer")
			InitClass(False)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal obeyWeakRelations As Boolean)
			MyBase.New("Buyer")
			InitClass(obeyWeakRelations)
		End Sub

		''' <summary>CTor. Used for deserialization.</summary>
		Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The members are rebuilt only when serialization optimization is None. Under any
			' other setting, this constructor leaves the column fields and _fields unassigned.
			If (SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper.Optimization = SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.None) Then
				' The columns come back with the deserialized table, so they are looked up by name
				' rather than created again. _fields is then rebuilt from scratch.
				InitMembers()
				BuildResultset()
			End If
		End Sub

#Region "Class Property Declarations"
		''' <summary>Returns the names of the fields present in this typed list</summary>
		Public Function GetFieldsInfo() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2 Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypedListLgp2.GetFieldsInfo
			' Returns the instance built by BuildResultset. The caller receives the same object
			' each time, not a copy.
			Return _fields
		End Function

		''' <summary>Returns the table-relations present in this typed list, if any. By default, typed lists have no relations</summary>
		Public Function GetRelationInfo() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypedListLgp2.GetRelationInfo
			' A new bucket is made on each call, so relations or predicates added to an earlier
			' bucket are not carried into this one.
			_filterBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket()
			Me.BuildRelationSet()
			Return _filterBucket
		End Function

		''' <summary>Returns a Data-bindable enumerator for the Typed List.</summary>
		Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
			' Enumerates the raw Rows collection. Each item is a BuyerRow because
			' NewRowFromBuilder creates only that type.
			Return Me.Rows.GetEnumerator()
		End Function
		
		Public Overloads Function [Select]() As BuyerRow()
			' The cast works because DataTable builds the result array from GetRowType, which
			' returns BuyerRow. An empty match gives an empty BuyerRow array, not Nothing.
			Return CType(MyBase.Select(), BuyerRow())
		End Function
		
		''' <summary>
		''' The filter uses DataTable expression syntax over the column names. Creditscore is a
		''' String column, so its value must be quoted, as in "Creditscore = '700'".
		''' </summary>
		Public Overloads Function [Select](ByVal filterExpression As String) As BuyerRow()
			Return CType(MyBase.Select(filterExpression), BuyerRow())
		End Function
		
		''' <summary>
		''' The sort string names columns with an optional direction. For example, "Pricerange DESC,
		''' Buyerid" orders by price range from high to low, then by buyer id.
		''' </summary>
		Public Overloads Function [Select](ByVal filterExpression As String, ByVal sort As String) As BuyerRow()
			Return CType(MyBase.Select(filterExpression, sort), BuyerRow())
		End Function
		
		''' <summary>
		''' recordStates limits the match to rows in the given DataViewRowState, for example only
		''' added or only deleted rows.
		''' </summary>
		Public Overloads Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As BuyerRow()
			Return CType(MyBase.Select(filterExpression, sort, recordStates), BuyerRow())
		End Function
		
		''' <summary>Creates a new, unitialized row.</summary>
		''' <param name="rowBuilder">[in] Supplied the RowBuilder instance to generate the row from.</param>
		Protected Overrides Function NewRowFromBuilder(rowBuilder As DataRowBuilder) As DataRow
			' Every row this table creates passes through here, which the BuyerRow casts in Select
			' and Item depend on.
			Return New BuyerRow(rowBuilder)
		End Function


		''' <summary>Builds the table-relations present in this typed list, if any. By default, typed lists have no relations</summary>
		Private Sub BuildRelationSet()
			' Copies the flag stored by InitClass, so InitClass must set ObeyWeakRelations before
			' it calls this method. The hook then lets extensions add relations to the bucket.
			_filterBucket.Relations.ObeyWeakRelations = MyBase.ObeyWeakRelations
			Me.OnRelationSetBuilt(_filterBucket.Relations)
		End Sub

		''' <summary>Build the resultset for this type</summary>
		Private Sub BuildResultset()
			' The collection is sized by AmountOfFields (16), so each index passed to DefineField
			' must stay between 0 and 15.
			_fields = New AlneLio.RealEstate.Data.HelperClasses.ResultsetFields(AmountOfFields)
			_fields.DefineField(BuyerFields.Pricerange, 0, "Pricerange", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Downpayment, 1, "Downpayment", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Socialsecurity, 2, "Socialsecurity", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Creditscore, 3, "Creditscore", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Fundingtype, 4, "Fundingtype", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Monthlyincome, 5, "Monthlyincome", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Monthlypayment, 6, "Monthlypayment", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Incometype, 7, "Incometype", "", AggregateFunction.None)
			' The field is BuyerFields.Leadtype, but its alias is "BuyerLeadtype" so that it
			' matches the DataColumn name created in InitClass, not the caption "Leadtype".
			_fields.DefineField(BuyerFields.Leadtype, 8, "BuyerLeadtype", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Companyname, 9, "Companyname", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Mincashflow, 10, "Mincashflow", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Propertyamount, 11, "Propertyamount", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Moveindate, 12, "Moveindate", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Worktype, 13, "Worktype", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Minimumprofit, 14, "Minimumprofit", "", AggregateFunction.None)
			_fields.DefineField(BuyerFields.Buyerid, 15, "Buyerid", "", AggregateFunction.None)
			' Called only after all sixteen fields are defined, so the hook sees the complete set.
			OnResultsetBuilt(_fields)
		End Sub

		''' <summary>Initializes the class</summary>
		Protected Overrides Sub InitClass(ByVal obeyWeakRelations As Boolean)
			' The base constructor was also given "Buyer". Setting TableName again keeps the name
			' fixed whichever constructor path reaches this method.
			Me.TableName = "Buyer"
			' Must be assigned before the BuildRelationSet call below reads
			' MyBase.ObeyWeakRelations.
			MyBase.ObeyWeakRelations = obeyWeakRelations
			' Each column is a nullable element mapping with no expression. ReadOnly blocks
			' changes to a value once its row has been added to the table.
			_columnPricerange = New DataColumn("Pricerange", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnPricerange.ReadOnly = True
			_columnPricerange.Caption = "Pricerange"
			MyBase.Columns.Add(_columnPricerange)
			_columnDownpayment = New DataColumn("Downpayment", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnDownpayment.ReadOnly = True
			_columnDownpayment.Caption = "Downpayment"
			MyBase.Columns.Add(_columnDownpayment)
			_columnSocialsecurity = New DataColumn("Socialsecurity", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnSocialsecurity.ReadOnly = True
			_columnSocialsecurity.Caption = "Socialsecurity"
			MyBase.Columns.Add(_columnSocialsecurity)
			_columnCreditscore = New DataColumn("Creditscore", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnCreditscore.ReadOnly = True
			_columnCreditscore.Caption = "Creditscore"
			MyBase.Columns.Add(_columnCreditscore)
			_columnFundingtype = New DataColumn("Fundingtype", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnFundingtype.ReadOnly = True
			_columnFundingtype.Caption = "Fundingtype"
			MyBase.Columns.Add(_columnFundingtype)
			_columnMonthlyincome = New DataColumn("Monthlyincome", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnMonthlyincome.ReadOnly = True
			_columnMonthlyincome.Caption = "Monthlyincome"
			MyBase.Columns.Add(_columnMonthlyincome)
			_columnMonthlypayment = New DataColumn("Monthlypayment", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnMonthlypayment.ReadOnly = True
			_columnMonthlypayment.Caption = "Monthlypayment"
			MyBase.Columns.Add(_columnMonthlypayment)
			_columnIncometype = New DataColumn("Incometype", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnIncometype.ReadOnly = True
			_columnIncometype.Caption = "Incometype"
			MyBase.Columns.Add(_columnIncometype)
			' The name "BuyerLeadtype" is the key used by InitMembers, the hashtable and the
			' resultset alias. The caption "Leadtype" is only the display text.
			_columnBuyerLeadtype = New DataColumn("BuyerLeadtype", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnBuyerLeadtype.ReadOnly = True
			_columnBuyerLeadtype.Caption = "Leadtype"
			MyBase.Columns.Add(_columnBuyerLeadtype)
			_columnCompanyname = New DataColumn("Companyname", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnCompanyname.ReadOnly = True
			_columnCompanyname.Caption = "Companyname"
			MyBase.Columns.Add(_columnCompanyname)
			_columnMincashflow = New DataColumn("Mincashflow", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnMincashflow.ReadOnly = True
			_columnMincashflow.Caption = "Mincashflow"
			MyBase.Columns.Add(_columnMincashflow)
			_columnPropertyamount = New DataColumn("Propertyamount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnPropertyamount.ReadOnly = True
			_columnPropertyamount.Caption = "Propertyamount"
			MyBase.Columns.Add(_columnPropertyamount)
			' Moveindate is the only DateTime column. The others are Decimal for amounts or String
			' for codes, text and the id.
			_columnMoveindate = New DataColumn("Moveindate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			_columnMoveindate.ReadOnly = True
			_columnMoveindate.Caption = "Moveindate"
			MyBase.Columns.Add(_columnMoveindate)
			_columnWorktype = New DataColumn("Worktype", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnWorktype.ReadOnly = True
			_columnWorktype.Caption = "Worktype"
			MyBase.Columns.Add(_columnWorktype)
			_columnMinimumprofit = New DataColumn("Minimumprofit", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnMinimumprofit.ReadOnly = True
			_columnMinimumprofit.Caption = "Minimumprofit"
			MyBase.Columns.Add(_columnMinimumprofit)
			' The buyer id is stored as a String column, not a number, so filters on it must quote
			' the value.
			_columnBuyerid = New DataColumn("Buyerid", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnBuyerid.ReadOnly = True
			_columnBuyerid.Caption = "Buyerid"
			MyBase.Columns.Add(_columnBuyerid)

			' Runs after all columns exist, so the sixteen field definitions line up with the
			' sixteen columns.
			BuildResultset()

			' A first bucket is built here so that relation info reflects the chosen weak-relation
			' setting right after construction.
			_filterBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket()
			Me.BuildRelationSet()


			' Raised after columns, fields and relations are ready. InitMembers raises it too, so
			' the handler runs on both the create path and the rebind path.
			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			' The lookups are by column name. A missing name makes the string indexer return
			' Nothing, which would then surface when the Friend accessor is used.
			_columnPricerange = MyBase.Columns("Pricerange")
			_columnDownpayment = MyBase.Columns("Downpayment")
			_columnSocialsecurity = MyBase.Columns("Socialsecurity")
			_columnCreditscore = MyBase.Columns("Creditscore")
			_columnFundingtype = MyBase.Columns("Fundingtype")
			_columnMonthlyincome = MyBase.Columns("Monthlyincome")
			_columnMonthlypayment = MyBase.Columns("Monthlypayment")
			_columnIncometype = MyBase.Columns("Incometype")
			_columnBuyerLeadtype = MyBase.Columns("BuyerLeadtype")
			_columnCompanyname = MyBase.Columns("Companyname")
			_columnMincashflow = MyBase.Columns("Mincashflow")
			_columnPropertyamount = MyBase.Columns("Propertyamount")
			_columnMoveindate = MyBase.Columns("Moveindate")
			_columnWorktype = MyBase.Columns("Worktype")
			_columnMinimumprofit = MyBase.Columns("Minimumprofit")
			_columnBuyerid = MyBase.Columns("Buyerid")

			' InitMembers does not rebuild _fields or the relation bucket. The deserialization
			' constructor calls BuildResultset after it for that reason.
			Me.OnInitialized()
		End Sub

		''' <summary>Sets up the hashtable for custom properties</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Keys are the column names. Hashtable.Add throws on a duplicate key, so each name may
			' appear only once.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			' A new hashtable is created before each Add, so every field gets its own empty table
			' instead of sharing one.
			Dim fieldHashtable As Hashtable = Nothing
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Pricerange", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Downpayment", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Socialsecurity", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Creditscore", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Fundingtype", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Monthlyincome", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Monthlypayment", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Incometype", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BuyerLeadtype", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Companyname", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Mincashflow", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Propertyamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Moveindate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Worktype", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Minimumprofit", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Buyerid", fieldHashtable)
		End Sub

		''' <summary>Returns the type of a DataRow for this table.</summary>
		Protected Overrides Function GetRowType() As System.Type
			' DataTable uses this type to build the arrays returned by Select, which lets the
			' BuyerRow() casts above succeed.
			Return GetType(BuyerRow)
		End Function

		''' <summary>Clones this instance.</summary>
		''' <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			' The base Clone builds the copy through CreateInstance. InitMembers then points the
			' copy's column fields at the copy's own columns rather than at this table's.
			Dim toReturn As BuyerTypedList = CType(MyBase.Clone(), BuyerTypedList)
			toReturn.InitMembers()
			Return toReturn
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Goes through the public constructor, so the new table runs InitClass with weak
			' relations off, whatever this instance's setting is.
			Return New BuyerTypedList()
		End Function

		''' <summary>Gets the amount of rows in this typed list.</summary>
		<Browsable(False)> _
		Public Overrides ReadOnly Property Count() As Integer
			Get
				' Counts every row in Rows, including rows marked deleted, since no row state is
				' filtered.
				Return MyBase.Rows.Count
			End Get
		End Property

		''' <summary>Property for accessing _customProperties for child classes</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				' Returns the live shared table, not a copy. Nothing adds entries to it during
				' setup, so it starts empty.
				Return _customProperties
			End Get
		End Property

		''' <summary>Property to get collection of class-level Custom Properties</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				' Overridable instance route to the shared table, for code that holds only an
				' instance.
				Return BuyerTypedList.CustomProperties
			End Get
		End Property

		''' <summary>Property for accessing _fieldsCustomProperties for child classes</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				' Maps each of the sixteen column names to its own hashtable of per-field
				' properties.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Property to get collection of field-level Custom Properties</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return BuyerTypedList.FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the datarow at the passed index</summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As BuyerRow
			Get
				' The index is zero-based and goes straight to Rows, so an out-of-range value
				' throws from the Rows indexer.
				Return CType(MyBase.Rows(index), BuyerRow)
			End Get
		End Property

		''' <summary>
		''' The Friend accessors below return the cached columns as assigned by InitClass or
		''' InitMembers.
		''' </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property PricerangeColumn() As DataColumn
			Get
				Return _columnPricerange
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property DownpaymentColumn() As DataColumn
			Get
				Return _columnDownpayment
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property SocialsecurityColumn() As DataColumn
			Get
				Return _columnSocialsecurity
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property CreditscoreColumn() As DataColumn
			Get
				Return _columnCreditscore
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property FundingtypeColumn() As DataColumn
			Get
				Return _columnFundingtype
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property MonthlyincomeColumn() As DataColumn
			Get
				Return _columnMonthlyincome
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property MonthlypaymentColumn() As DataColumn
			Get
				Return _columnMonthlypayment
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property IncometypeColumn() As DataColumn
			Get
				Return _columnIncometype
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property BuyerLeadtypeColumn() As DataColumn
			Get
				Return _columnBuyerLeadtype
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property CompanynameColumn() As DataColumn
			Get
				Return _columnCompanyname
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property MincashflowColumn() As DataColumn
			Get
				Return _columnMincashflow
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property PropertyamountColumn() As DataColumn
			Get
				Return _columnPropertyamount
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property MoveindateColumn() As DataColumn
			Get
				Return _columnMoveindate
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property WorktypeColumn() As DataColumn
			Get
				Return _columnWorktype
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property MinimumprofitColumn() As DataColumn
			Get
				Return _columnMinimumprofit
			End Get
		End Property
		
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Friend ReadOnly Property BuyeridColumn() As DataColumn
			Get
				Return _columnBuyerid
			End Get
		End Property
		

#End Region
		
#Region "Custom Property Hashtable Setup"
		''' <summary>
		''' Must equal the number of DefineField calls and columns (16). A smaller value leaves too
		''' few slots for indexes up to 15.
		''' </summary>
		Private const AmountOfFields As Integer = 16
#End Region
	End Class
End Namespace
