' Builds a typed DataTable of lender data with 29 read-only columns, whose rows are LendersRow
' objects. A constructor calls InitClass. InitClass adds the columns, builds the matching
' ResultsetFields through BuildResultset, and creates a RelationPredicateBucket through
' BuildRelationSet. It then raises OnInitialized. A fetch reads its definition from GetFieldsInfo
' and GetRelationInfo, while Clone and the deserialization constructor (outside Fast mode) rebind
' the per-column fields by name through InitMembers. The shared constructor builds the
' custom-property hashtables once, and every instance sees the same tables.
Option Explicit On
Option Strict On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace TypedListClasses
    ''' <summary>Typed Datatable for Lenders</summary>
    <Serializable(), System.ComponentModel.DesignerCategory("Code"), System.ComponentModel.ToolboxItem(True), System.ComponentModel.DesignTimeVisible(True)> _
    Public Class LendersTypedList
        Inherits TypedListBase2
        Implements IEnumerable, ITypedListLgp2

#Region "Class Member Declarations"
        ''' <summary>
        ''' Each column field points at a DataColumn of this table. InitClass creates and adds them,
        ''' and InitMembers reattaches them by name, so the Friend accessor properties return
        ''' columns of this instance rather than those of the table it was copied from.
        ''' </summary>
        Private _columnFundingtime As DataColumn
        Private _columnMaxltv As DataColumn
        Private _columnFmvdetermination As DataColumn
        Private _columnPropertytypes As DataColumn
        Private _columnDealtypes As DataColumn
        Private _columnLoanterm As DataColumn
        Private _columnLendingarea As DataColumn
        Private _columnDocumentation As DataColumn
        Private _columnMinloanamount As DataColumn
        Private _columnMaxloanamount As DataColumn
        Private _columnLienpositions As DataColumn
        Private _columnApprovaltime As DataColumn
        Private _columnWebsite As DataColumn
        Private _columnCredittypes As DataColumn
        Private _columnCompanyname As DataColumn
        Private _columnPrepaymentpenalty As DataColumn
        Private _columnPoints As DataColumn
        Private _columnPaymenttype As DataColumn
        Private _columnMinficoscore As DataColumn
        Private _columnInterestrate As DataColumn
        Private _columnNotetypes As DataColumn
        Private _columnYield As DataColumn
        Private _columnItv As DataColumn
        Private _columnPrivatetype As DataColumn
        Private _columnFicoscore As DataColumn
        Private _columnGrosssalary As DataColumn
        Private _columnSocialsecurity As DataColumn
        Private _columnAdvisortypes As DataColumn
        Private _columnLeadtype As DataColumn
        ''' <summary>
        ''' Holds the 29 result fields that define the fetch. It is replaced on each BuildResultset
        ''' call, and GetFieldsInfo hands back this same object without copying it.
        ''' </summary>
        Private _fields As ResultsetFields
        ''' <summary>
        ''' Replaced by a new bucket in InitClass and again on every GetRelationInfo call, so
        ''' relations or predicates a caller added to an earlier returned bucket are not carried
        ''' into the next one.
        ''' </summary>
        Private _filterBucket As IRelationPredicateBucket

        ''' <summary>
        ''' Shared by all instances and assigned only in SetupCustomPropertyHashtables.
        ''' _customProperties starts empty, and _fieldsCustomProperties holds one empty Hashtable
        ''' per field name.
        ''' </summary>
        Private Shared _customProperties As Hashtable
        Private Shared _fieldsCustomProperties As Hashtable
        ''' <summary>
        ''' Must equal the number of DefineField calls in BuildResultset, whose indexes run from 0
        ''' to 28. Adding a field means raising this to 30 so that index 29 exists in the
        ''' ResultsetFields.
        ''' </summary>
        Const AmountOfFields As Integer = 29
#End Region


#Region "Class Constants"
#End Region

#Region "Shared Ctor"
        ''' <summary>
        ''' Runs once, before the type is first used, so the shared hashtables exist before any
        ''' instance or shared property reads them.
        ''' </summary>
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub
#End Region

#Region "Ctor"
        ''' <summary>Creates a new instance of the LendersTypedList class.</summary>
        Public Sub New()
            ' The base receives the table name. InitClass then builds the columns, the resultset
            ' and the relation bucket, with weak relations not obeyed.
            MyBase.New("Lenders")
            InitClass(False)
        End Sub

        ''' <summary>Creates a new instance of the LendersTypedList class, including related entities, if obeyWeakRelations is set to false. Otherwise it ignores weak relations.</summary>
        Public Sub New(ByVal obeyWeakRelations As Boolean)
            ' Passing True sets ObeyWeakRelations on the base, and BuildRelationSet later copies
            ' that value onto the bucket's relation collection.
            MyBase.New("Lenders")
            InitClass(obeyWeakRelations)
        End Sub

        ''' <summary>Protected constructor for deserialization purposes. DO NOT USE.</summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Restores the base table state from the stream before this class reattaches its own
            ' members.
            MyBase.New(info, context)
            ' With Fast serialization optimization the constructor returns here, so InitMembers
            ' and BuildResultset do not run on that path.
            If SerializationHelper.Optimization = SerializationOptimization.Fast Then
                Return
            End If
            ' Looks each column up by name in the restored Columns collection, so the names used
            ' there must match those used in InitClass.
            InitMembers()
            'Resultset fields
            BuildResultset()
        End Sub

#End Region

#Region "Object cloning"
        ''' <summary>Clones this object. Used by base class.</summary>
        Public Overrides Function Clone() As DataTable
            ' The cast expects the base clone to be a LendersTypedList, which is what
            ' CreateInstance produces.
            Dim cloneToReturn As LendersTypedList = DirectCast(MyBase.Clone(), LendersTypedList)
            ' Rebinds the copy's column fields to its own Columns by name, then raises
            ' OnInitialized for the copy.
            cloneToReturn.InitMembers()
            Return cloneToReturn
        End Function
        ''' <summary>Gets the resultset fields which define this typed list.</summary>
        Public Function GetFieldsInfo() As IEntityFields2 Implements ITypedList2.GetFieldsInfo
            ' Returns the ResultsetFields object built by BuildResultset itself, so a caller that
            ' changes the returned fields changes this instance's definition.
            Return _fields
        End Function
        ''' <summary>Retrieves the typed lists defining relationset which represents this typed list. </summary>
        Public Function GetRelationInfo() As IRelationPredicateBucket Implements ITypedList2.GetRelationInfo
            ' A fresh bucket is made on each call, so a filter added to an earlier returned bucket
            ' is not reused in the new one.
            _filterBucket = New RelationPredicateBucket()
            ' BuildRelationSet writes into _filterBucket rather than creating it, so the bucket
            ' must be assigned first or the call would fill the previous bucket.
            BuildRelationSet()
            Return _filterBucket
        End Function
        ''' <summary>Returns an enumerator to enumerate all rows added to this typedlist.</summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the underlying row collection, so items come back typed as Object but
            ' hold the LendersRow instances created by NewRowFromBuilder.
            Return Me.Rows.GetEnumerator
        End Function
        ''' <summary>Returns all rows added to this typedlist.</summary>
        Public Shadows Function [Select]() As LendersRow()
            ' The DataTable builds the returned array with the row type from GetRowType, which
            ' lets it be cast to LendersRow(). An empty table gives an empty array.
            Return DirectCast(MyBase.[Select](), LendersRow())
        End Function
        ''' <summary>Returns all rows matching the filterexpression added to this typedlist.</summary>
        ''' <param name="filterExpression">The filter expression to filter rows on. See MSDN for details about the syntax of the filter expression</param>
        Public Shadows Function [Select](ByVal filterExpression As String) As LendersRow()
            ' The filter uses DataTable expression syntax against the column names set in
            ' InitClass, for example Maxltv > 70. A malformed expression throws from the base
            ' Select.
            Return DirectCast(MyBase.[Select](filterExpression), LendersRow())
        End Function
        ''' <summary>Returns all rows matching the filterexpression added to this typedlist, while it's sorted on the sort expression. </summary>
        ''' <param name="filterExpression">The filter expression to filter rows on. See MSDN for details about the syntax of the filter expression</param>
        ''' <param name="sort">The sort expression used to sort the rows in the selected dataview, or Nothing if the sort expression is not known.</param>
        Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As LendersRow()
            ' A sort such as Companyname ASC orders the returned array. Nothing or an empty string
            ' keeps the table's default order.
            Return DirectCast(MyBase.[Select](filterExpression, sort), LendersRow())
        End Function
        ''' <summary>Returns all rows matching the filterexpression added to this typedlist, while it's sorted on the sort expression and in states specified in recordStates.</summary>
        ''' <param name="filterExpression">The filter expression to filter rows on. See MSDN for details about the syntax of the filter expression</param>
        ''' <param name="sort">The sort expression used to sort the rows in the selected dataview, or Nothing if the sort expression is not known.</param>
        ''' <param name="recordStates">The states to match the rows from which to select.</param>
        Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As LendersRow()
            ' recordStates picks which row versions take part. For example, DataViewRowState.Added
            ' returns only rows added since the last AcceptChanges.
            Return DirectCast(MyBase.[Select](filterExpression, sort, recordStates), LendersRow())
        End Function
        ''' <summary>Creates a new, empty row.</summary>
        ''' <returns>Blank datarow with schema of the table</returns>
        Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
            ' Every row the table creates goes through here, which is why the typed Select
            ' overloads and Item can cast rows to LendersRow.
            Return New LendersRow(rowBuilder)
        End Function
#End Region

#Region "Class Property Declarations"

        ''' <summary>Initializes the RelationPredicateBucket instance with relations necessary to produce the requested resultset.</summary>
        Private Sub BuildRelationSet()
            ' Copies the table's weak-relation setting onto the bucket each time the set is built,
            ' so the value stored by InitClass reaches every bucket GetRelationInfo returns.
            _filterBucket.Relations.ObeyWeakRelations = MyBase.ObeyWeakRelations
            ' This method adds no relations of its own; any relations come only through the
            ' OnRelationSetBuilt hook.
            OnRelationSetBuilt(_filterBucket.Relations)
        End Sub
        ''' <summary>Initializes the Resultset fields array.</summary>
        Private Sub BuildResultset()
            ' Sized from AmountOfFields. Each DefineField below takes an index from 0 to 28, an
            ' alias equal to the DataColumn name, an empty entity alias and no aggregate.
            _fields = New ResultsetFields(AmountOfFields)
            ' Indexes follow the column order in InitClass: field 0 pairs with Fundingtime as
            ' column 0, and field 28 with Leadtype as column 28. Reordering one list without the
            ' other breaks that pairing.
            _fields.DefineField(LenderFields.Fundingtime, 0, "Fundingtime", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Maxltv, 1, "Maxltv", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Fmvdetermination, 2, "Fmvdetermination", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Propertytypes, 3, "Propertytypes", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Dealtypes, 4, "Dealtypes", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Loanterm, 5, "Loanterm", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Lendingarea, 6, "Lendingarea", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Documentation, 7, "Documentation", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Minloanamount, 8, "Minloanamount", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Maxloanamount, 9, "Maxloanamount", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Lienpositions, 10, "Lienpositions", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Approvaltime, 11, "Approvaltime", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Website, 12, "Website", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Credittypes, 13, "Credittypes", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Companyname, 14, "Companyname", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Prepaymentpenalty, 15, "Prepaymentpenalty", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Points, 16, "Points", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Paymenttype, 17, "Paymenttype", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Minficoscore, 18, "Minficoscore", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Interestrate, 19, "Interestrate", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Notetypes, 20, "Notetypes", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Yield, 21, "Yield", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Itv, 22, "Itv", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Privatetype, 23, "Privatetype", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Ficoscore, 24, "Ficoscore", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Grosssalary, 25, "Grosssalary", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Socialsecurity, 26, "Socialsecurity", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Advisortypes, 27, "Advisortypes", "", AggregateFunction.None)
            _fields.DefineField(LenderFields.Leadtype, 28, "Leadtype", "", AggregateFunction.None)
            ' Raised once all 29 fields are defined, so an override can adjust _fields before
            ' GetFieldsInfo hands it out.
            OnResultsetBuilt(_fields)
        End Sub
        ''' <summary>Initializes the member variables used in this instance to their intial state, as well as the relationset used and resultset build.</summary>
        Protected Overrides Sub InitClass(ByVal obeyWeakRelations As Boolean)
            ' Set again even though the constructors already passed Lenders to the base, so the
            ' name also holds when InitClass is called on its own.
            MyBase.TableName = "Lenders"

            ' Stored on the base before BuildRelationSet runs, because that method copies the
            ' value onto the bucket's relations.
            MyBase.ObeyWeakRelations = obeyWeakRelations
            ' datacolumns
            _columnFundingtime = New DataColumn("Fundingtime", GetType(System.String), Nothing, MappingType.Element)
            ' ReadOnly stops a value from being changed once its row is in the table.
            _columnFundingtime.ReadOnly = True
            _columnFundingtime.Caption = "Fundingtime"
            ' The order of Add sets the column ordinal, and that ordinal must match the field
            ' index used in BuildResultset.
            MyBase.Columns.Add(_columnFundingtime)
            ' Maxltv is Decimal like the other amount and rate columns, so a value such as 80.5 is
            ' stored exactly rather than as a binary fraction.
            _columnMaxltv = New DataColumn("Maxltv", GetType(System.Decimal), Nothing, MappingType.Element)
            _columnMaxltv.ReadOnly = True
            _columnMaxltv.Caption = "Maxltv"
            MyBase.Columns.Add(_columnMaxltv)
            _columnFmvdetermination = New DataColumn("Fmvdetermination", GetType(System.String), Nothing, MappingType.Element)
            _columnFmvdetermination.ReadOnly = True
            _columnFmvdetermination.Caption = "Fmvdetermination"
            MyBase.Columns.Add(_columnFmvdetermination)
            _columnPropertytypes = New DataColumn("Propertytypes", GetType(System.String), Nothing, MappingType.Element)
            _columnPropertytypes.ReadOnly = True
            _columnPropertytypes.Caption = "Propertytypes"
            MyBase.Columns.Add(_columnPropertytypes)
            _columnDealtypes = New DataColumn("Dealtypes", GetType(System.String), Nothing, MappingType.Element)
            _columnDealtypes.ReadOnly = True
            _columnDealtypes.Caption = "Dealtypes"
            MyBase.Columns.Add(_columnDealtypes)
            _columnLoanterm = New DataColumn("Loanterm", GetType(System.String), Nothing, MappingType.Element)
            _columnLoanterm.ReadOnly = True
            _columnLoanterm.Caption = "Loanterm"
            MyBase.Columns.Add(_columnLoanterm)
            _columnLendingarea = New DataColumn("Lendingarea", GetType(System.String), Nothing, MappingType.Element)
            _columnLendingarea.ReadOnly = True
            _columnLendingarea.Caption = "Lendingarea"
            MyBase.Columns.Add(_columnLendingarea)
            _columnDocumentation = New DataColumn("Documentation", GetType(System.String), Nothing, MappingType.Element)
            _columnDocumentation.ReadOnly = True
            _columnDocumentation.Caption = "Documentation"
            MyBase.Columns.Add(_columnDocumentation)
            ' Minloanamount and Maxloanamount are separate Decimal columns. A filter such as
            ' Minloanamount <= 50000 AND Maxloanamount >= 50000 selects the rows whose range
            ' covers 50000.
            _columnMinloanamount = New DataColumn("Minloanamount", GetType(System.Decimal), Nothing, MappingType.Element)
            _columnMinloanamount.ReadOnly = True
            _columnMinloanamount.Caption = "Minloanamount"
            MyBase.Columns.Add(_columnMinloanamount)
            _columnMaxloanamount = New DataColumn("Maxloanamount", GetType(System.Decimal), Nothing, MappingType.Element)
            _columnMaxloanamount.ReadOnly = True
            _columnMaxloanamount.Caption = "Maxloanamount"
            MyBase.Columns.Add(_columnMaxloanamount)
            _columnLienpositions = New DataColumn("Lienpositions", GetType(System.String), Nothing, MappingType.Element)
            _columnLienpositions.ReadOnly = True
            _columnLienpositions.Caption = "Lienpositions"
            MyBase.Columns.Add(_columnLienpositions)
            _columnApprovaltime = New DataColumn("Approvaltime", GetType(System.String), Nothing, MappingType.Element)
            _columnApprovaltime.ReadOnly = True
            _columnApprovaltime.Caption = "Approvaltime"
            MyBase.Columns.Add(_columnApprovaltime)
            _columnWebsite = New DataColumn("Website", GetType(System.String), Nothing, MappingType.Element)
            _columnWebsite.ReadOnly = True
            _columnWebsite.Caption = "Website"
            MyBase.Columns.Add(_columnWebsite)
            _columnCredittypes = New DataColumn("Credittypes", GetType(System.String), Nothing, MappingType.Element)
            _columnCredittypes.ReadOnly = True
            _columnCredittypes.Caption = "Credittypes"
            MyBase.Columns.Add(_columnCredittypes)
            _columnCompanyname = New DataColumn("Companyname", GetType(System.String), Nothing, MappingType.Element)
            _columnCompanyname.ReadOnly = True
            _columnCompanyname.Caption = "Companyname"
            MyBase.Columns.Add(_columnCompanyname)
            _columnPrepaymentpenalty = New DataColumn("Prepaymentpenalty", GetType(System.String), Nothing, MappingType.Element)
            _columnPrepaymentpenalty.ReadOnly = True
            _columnPrepaymentpenalty.Caption = "Prepaymentpenalty"
            MyBase.Columns.Add(_columnPrepaymentpenalty)
            _columnPoints = New DataColumn("Points", GetType(System.Decimal), Nothing, MappingType.Element)
            _columnPoints.ReadOnly = True
            _columnPoints.Caption = "Points"
            MyBase.Columns.Add(_columnPoints)
            _columnPaymenttype = New DataColumn("Paymenttype", GetType(System.String), Nothing, MappingType.Element)
            _columnPaymenttype.ReadOnly = True
            _columnPaymenttype.Caption = "Paymenttype"
            MyBase.Columns.Add(_columnPaymenttype)
            _columnMinficoscore = New DataColumn("Minficoscore", GetType(System.Decimal), Nothing, MappingType.Element)
            _columnMinficoscore.ReadOnly = True
            _columnMinficoscore.Caption = "Minficoscore"
            MyBase.Columns.Add(_columnMinficoscore)
            _columnInterestrate = New DataColumn("Interestrate", GetType(System.Decimal), Nothing, MappingType.Element)
            _columnInterestrate.ReadOnly = True
            _columnInterestrate.Caption = "Interestrate"
            MyBase.Columns.Add(_columnInterestrate)
            _columnNotetypes = New DataColumn("Notetypes", GetType(System.String), Nothing, MappingType.Element)
            _columnNotetypes.ReadOnly = True
            _columnNotetypes.Caption = "Notetypes"
            MyBase.Columns.Add(_columnNotetypes)
            _columnYield = New DataColumn("Yield", GetType(System.Decimal), Nothing, MappingType.Element)
            _columnYield.ReadOnly = True
            _columnYield.Caption = "Yield"
            MyBase.Columns.Add(_columnYield)
            _columnItv = New DataColumn("Itv", GetType(System.Decimal), Nothing, MappingType.Element)
            _columnItv.ReadOnly = True
            _columnItv.Caption = "Itv"
            MyBase.Columns.Add(_columnItv)
            _columnPrivatetype = New DataColumn("Privatetype", GetType(System.String), Nothing, MappingType.Element)
            _columnPrivatetype.ReadOnly = True
            _columnPrivatetype.Caption = "Privatetype"
            MyBase.Columns.Add(_columnPrivatetype)
            ' Ficoscore is the only Int32 column, while Minficoscore above is Decimal, so a filter
            ' comparing the two mixes integer and decimal values.
            _columnFicoscore = New DataColumn("Ficoscore", GetType(System.Int32), Nothing, MappingType.Element)
            _columnFicoscore.ReadOnly = True
            _columnFicoscore.Caption = "Ficoscore"
            MyBase.Columns.Add(_columnFicoscore)
            _columnGrosssalary = New DataColumn("Grosssalary", GetType(System.Decimal), Nothing, MappingType.Element)
            _columnGrosssalary.ReadOnly = True
            _columnGrosssalary.Caption = "Grosssalary"
            MyBase.Columns.Add(_columnGrosssalary)
            _columnSocialsecurity = New DataColumn("Socialsecurity", GetType(System.String), Nothing, MappingType.Element)
            _columnSocialsecurity.ReadOnly = True
            _columnSocialsecurity.Caption = "Socialsecurity"
            MyBase.Columns.Add(_columnSocialsecurity)
            _columnAdvisortypes = New DataColumn("Advisortypes", GetType(System.String), Nothing, MappingType.Element)
            _columnAdvisortypes.ReadOnly = True
            _columnAdvisortypes.Caption = "Advisortypes"
            MyBase.Columns.Add(_columnAdvisortypes)
            _columnLeadtype = New DataColumn("Leadtype", GetType(System.String), Nothing, MappingType.Element)
            _columnLeadtype.ReadOnly = True
            _columnLeadtype.Caption = "Leadtype"
            MyBase.Columns.Add(_columnLeadtype)

            ' Built after the columns, so the resultset and the DataColumns describe the same 29
            ' fields before any fetch uses them.
            BuildResultset()
            ' A new bucket is created first because BuildRelationSet fills _filterBucket rather
            ' than creating it.
            _filterBucket = New RelationPredicateBucket()
            BuildRelationSet()
            ' Raised last, once the columns, fields and bucket all exist.
            OnInitialized()
        End Sub
        ''' <summary>Initializes the members, after a clone action.</summary>
        Private Overloads Sub InitMembers()
            ' dataColumns
            _columnFundingtime = MyBase.Columns("Fundingtime")
            ' Lookups are by column name, so a rename in InitClass must be repeated here. The
            ' DataColumnCollection returns Nothing for a missing name, which would leave that
            ' field Nothing.
            _columnMaxltv = MyBase.Columns("Maxltv")
            _columnFmvdetermination = MyBase.Columns("Fmvdetermination")
            _columnPropertytypes = MyBase.Columns("Propertytypes")
            _columnDealtypes = MyBase.Columns("Dealtypes")
            _columnLoanterm = MyBase.Columns("Loanterm")
            _columnLendingarea = MyBase.Columns("Lendingarea")
            _columnDocumentation = MyBase.Columns("Documentation")
            _columnMinloanamount = MyBase.Columns("Minloanamount")
            _columnMaxloanamount = MyBase.Columns("Maxloanamount")
            _columnLienpositions = MyBase.Columns("Lienpositions")
            _columnApprovaltime = MyBase.Columns("Approvaltime")
            _columnWebsite = MyBase.Columns("Website")
            _columnCredittypes = MyBase.Columns("Credittypes")
            _columnCompanyname = MyBase.Columns("Companyname")
            _columnPrepaymentpenalty = MyBase.Columns("Prepaymentpenalty")
            _columnPoints = MyBase.Columns("Points")
            _columnPaymenttype = MyBase.Columns("Paymenttype")
            _columnMinficoscore = MyBase.Columns("Minficoscore")
            _columnInterestrate = MyBase.Columns("Interestrate")
            _columnNotetypes = MyBase.Columns("Notetypes")
            _columnYield = MyBase.Columns("Yield")
            _columnItv = MyBase.Columns("Itv")
            _columnPrivatetype = MyBase.Columns("Privatetype")
            _columnFicoscore = MyBase.Columns("Ficoscore")
            _columnGrosssalary = MyBase.Columns("Grosssalary")
            _columnSocialsecurity = MyBase.Columns("Socialsecurity")
            _columnAdvisortypes = MyBase.Columns("Advisortypes")
            _columnLeadtype = MyBase.Columns("Leadtype")

            ' Raised at this point, so OnInitialized also runs for an instance produced by Clone
            ' or by deserialization outside Fast mode.
            OnInitialized()
        End Sub

        ''' <summary>Initializes hashtables for the typed list type and typed list fields regarding custom properties.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Both tables are assigned only here, from the shared constructor, so all instances
            ' share the same objects for the life of the type.
            _customProperties = New Hashtable()
            _fieldsCustomProperties = New Hashtable()
            ' One new Hashtable is created per field below and keyed by the field name.
            ' Hashtable.Add throws on a duplicate key, so each name may appear only once.
            Dim fieldHashtable As Hashtable = Nothing
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Fundingtime", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Maxltv", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Fmvdetermination", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Propertytypes", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Dealtypes", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Loanterm", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Lendingarea", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Documentation", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Minloanamount", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Maxloanamount", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Lienpositions", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Approvaltime", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Website", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Credittypes", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Companyname", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Prepaymentpenalty", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Points", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Paymenttype", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Minficoscore", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Interestrate", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Notetypes", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Yield", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Itv", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Privatetype", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Ficoscore", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Grosssalary", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Socialsecurity", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Advisortypes", fieldHashtable)
            fieldHashtable = New Hashtable()
            ' Leadtype is the 29th entry, matching AmountOfFields and the last column added in
            ' InitClass.
            _fieldsCustomProperties.Add("Leadtype", fieldHashtable)
        End Sub

        ''' <summary>Returns the type of the Row Class belonging the the typedlist.</summary>
        Protected Overrides Function GetRowType() As System.Type
            ' Must name the same class that NewRowFromBuilder constructs, since the DataTable uses
            ' this type for the row arrays that Select returns.
            Return GetType(LendersRow)
        End Function

        ''' <summary>Creates a new instance of the DataTable class, used by Clone()</summary>
        Protected Overrides Function CreateInstance() As DataTable
            ' Uses the parameterless constructor, so the new instance runs InitClass with
            ' obeyWeakRelations set to False.
            Return New LendersTypedList()
        End Function

        ''' <summary>Gets the amount of rows in the table.</summary>
        <Browsable(False)> _
        Public Overrides ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including previously accepted rows that are marked
                ' Deleted but not yet removed by AcceptChanges.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary> The custom properties for this TypedList type.</summary>
        Public Shared ReadOnly Property CustomProperties() As Hashtable
            Get
                ' Returns the shared table itself, so an entry added through any caller is seen by
                ' every instance.
                Return _customProperties
            End Get
        End Property

        ''' <summary> The custom properties for the type of this TypedList instance.</summary>
        <Browsable(False)> _
        Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
            Get
                ' Overridable so a derived list can supply other custom properties; this version
                ' hands back the shared table.
                Return CustomProperties
            End Get
        End Property

        ''' <summary> The custom properties for the fields of this TypedList type.</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
            Get
                ' Each value is the per-field Hashtable added in SetupCustomPropertyHashtables,
                ' looked up by a field name such as Maxltv.
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary> The custom properties for the fields of the type of this TypedList instance.</summary>
        <Browsable(False)> _
        Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
            Get
                ' Returns the shared per-field table unless a derived class overrides this
                ' property.
                Return FieldsCustomProperties
            End Get
        End Property

        ''' <summary>Returns the row at the passed index</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As LendersRow
            Get
                ' The index is zero-based over Rows, so an index of Count or more makes the row
                ' collection throw. The cast holds because rows are created by NewRowFromBuilder.
                Return DirectCast(MyBase.Rows(index), LendersRow)
            End Get
        End Property

        ''' <summary>
        ''' These Friend accessors return the column fields bound by InitClass or InitMembers,
        ''' giving code in the same assembly direct access without a lookup by name.
        ''' </summary>
        Friend ReadOnly Property FundingtimeColumn() As DataColumn
            Get
                Return _columnFundingtime
            End Get
        End Property

        Friend ReadOnly Property MaxltvColumn() As DataColumn
            Get
                Return _columnMaxltv
            End Get
        End Property

        Friend ReadOnly Property FmvdeterminationColumn() As DataColumn
            Get
                Return _columnFmvdetermination
            End Get
        End Property

        Friend ReadOnly Property PropertytypesColumn() As DataColumn
            Get
                Return _columnPropertytypes
            End Get
        End Property

        Friend ReadOnly Property DealtypesColumn() As DataColumn
            Get
                Return _columnDealtypes
            End Get
        End Property

        Friend ReadOnly Property LoantermColumn() As DataColumn
            Get
                Return _columnLoanterm
            End Get
        End Property

        Friend ReadOnly Property LendingareaColumn() As DataColumn
            Get
                Return _columnLendingarea
            End Get
        End Property

        Friend ReadOnly Property DocumentationColumn() As DataColumn
            Get
                Return _columnDocumentation
            End Get
        End Property

        Friend ReadOnly Property MinloanamountColumn() As DataColumn
            Get
                Return _columnMinloanamount
            End Get
        End Property

        Friend ReadOnly Property MaxloanamountColumn() As DataColumn
            Get
                Return _columnMaxloanamount
            End Get
        End Property

        Friend ReadOnly Property LienpositionsColumn() As DataColumn
            Get
                Return _columnLienpositions
            End Get
        End Property

        Friend ReadOnly Property ApprovaltimeColumn() As DataColumn
            Get
                Return _columnApprovaltime
            End Get
        End Property

        Friend ReadOnly Property WebsiteColumn() As DataColumn
            Get
                Return _columnWebsite
            End Get
        End Property

        Friend ReadOnly Property CredittypesColumn() As DataColumn
            Get
                Return _columnCredittypes
            End Get
        End Property

        Friend ReadOnly Property CompanynameColumn() As DataColumn
            Get
                Return _columnCompanyname
            End Get
        End Property

        Friend ReadOnly Property PrepaymentpenaltyColumn() As DataColumn
            Get
                Return _columnPrepaymentpenalty
            End Get
        End Property

        Friend ReadOnly Property PointsColumn() As DataColumn
            Get
                Return _columnPoints
            End Get
        End Property

        Friend ReadOnly Property PaymenttypeColumn() As DataColumn
            Get
                Return _columnPaymenttype
            End Get
        End Property

        Friend ReadOnly Property MinficoscoreColumn() As DataColumn
            Get
                Return _columnMinficoscore
            End Get
        End Property

        Friend ReadOnly Property InterestrateColumn() As DataColumn
            Get
                Return _columnInterestrate
            End Get
        End Property

        Friend ReadOnly Property NotetypesColumn() As DataColumn
            Get
                Return _columnNotetypes
            End Get
        End Property

        Friend ReadOnly Property YieldColumn() As DataColumn
            Get
                Return _columnYield
            End Get
        End Property

        Friend ReadOnly Property ItvColumn() As DataColumn
            Get
                Return _columnItv
            End Get
        End Property

        Friend ReadOnly Property PrivatetypeColumn() As DataColumn
            Get
                Return _columnPrivatetype
            End Get
        End Property

        ''' <summary>
        ''' Returns the Int32 column, so values read through it are integers, unlike the Decimal
        ''' column returned by MinficoscoreColumn.
        ''' </summary>
        Friend ReadOnly Property FicoscoreColumn() As DataColumn
            Get
                Return _columnFicoscore
            End Get
        End Property

        Friend ReadOnly Property GrosssalaryColumn() As DataColumn
            Get
                Return _columnGrosssalary
            End Get
        End Property

        Friend ReadOnly Property SocialsecurityColumn() As DataColumn
            Get
                Return _columnSocialsecurity
            End Get
        End Property

        Friend ReadOnly Property AdvisortypesColumn() As DataColumn
            Get
                Return _columnAdvisortypes
            End Get
        End Property

        ''' <summary>
        ''' Accessor for column 28, the last one. A new column needs its own accessor here as well
        ''' as entries in InitClass, BuildResultset, InitMembers and SetupCustomPropertyHashtables.
        ''' </summary>
        Friend ReadOnly Property LeadtypeColumn() As DataColumn
            Get
                Return _columnLeadtype
            End Get
        End Property

#End Region


    End Class


End Namespace
