Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Data
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace TypedListClasses
	''' <summary><remarks>Holds a strong typed collection of LienRow objects which are not attached to a physical datasource and which are usually used to bind to a control</remarks></summary>
	<Serializable(), ToolboxItem(True),DesignTimeVisible(True), DesignerCategory("Code")> _
	Public   Class LienTypedList
		Inherits TypedListBase2
		Implements IEnumerable, ITypedListLgp2


#Region "Class Member Declarations"
		''' <summary>
		''' One field per column, in result set order. InitClass creates each one, and InitMembers
		''' must reassign each after a clone or deserialization.
		''' </summary>
		Private _columnStartdate, _columnLienposition, _columnLienamount, _columnLoancost, _columnPrepaypenalty, _columnPaymentamount, _columnPaymentschedule, _columnPaymenttype, _columnInterestrate, _columnBalloonamount, _columnBalloondate, _columnRecordingdate, _columnLoantype, _columnBpocontact, _columnBpoamount, _columnAuctionamount, _columnAuctiondate, _columnAuctionwinnername, _columnAuctionwinningamount, _columnBookliber, _columnBookpage, _columnRedemptiondate, _columnLoannumber, _columnNod, _columnArrearsamount, _columnPropertylead, _columnLoanterm, _columnAttorneycasenumber, _columnAttorneydivision, _columnBpocontactphone, _columnAttorneycontact, _columnAttorneyemail, _columnPaymentaddress, _columnPaymentcity, _columnPaymentstate, _columnPaymentzip, _columnLienPhone, _columnLienFax, _columnAttorneyfirm, _columnAttorneyaddress, _columnAttorneystate, _columnAttorneyzip, _columnAttorneycity, _columnAttorneyphone, _columnAttorneyfax, _columnDateshortsalecollected, _columnDiscountamount, _columnPayoffamount, _columnOfferdescription, _columnPayoffdate, _columnAcceptancedate, _columnCounteroffer, _columnSubmitteddate, _columnCounterdate, _columnLossmitigationfullname, _columnLossmitigationaddress, _columnLossmitigationcity, _columnLossmitigationstate, _columnLossmitigationzip, _columnLossmitigationcounty, _columnLossmitigationphone, _columnLossmitigationfax, _columnLossmitigationmobile, _columnLossmitigationemail, _columnLossmitigationfirstname, _columnLossmitigationlastname As DataColumn
		''' <summary>
		''' Built in BuildResultset and handed out unchanged by GetFieldsInfo.
		''' </summary>
		Private _fields As ResultsetFields
		''' <summary>
		''' Replaced on every GetRelationInfo call.
		''' </summary>
		Private _filterBucket As IRelationPredicateBucket
		''' <summary>
		''' Shared by all instances and never given entries by SetupCustomPropertyHashtables.
		''' </summary>
		Private Shared _customProperties As Hashtable
		''' <summary>
		''' Shared by all instances; it holds one empty table per column name.
		''' </summary>
		Private Shared _fieldsCustomProperties As Hashtable
		''' <summary>
		''' Must equal the number of DefineField calls in BuildResultset, which uses indices 0 to 65
		''' for 66 fields. A new field would take index 66, and this count would become 67. The 66
		''' DataColumns made in InitClass match these fields one to one.
		''' </summary>
		Private Const AmountOfFields As Integer = 66
#End Region

		''' <summary>
		''' Runs once, before the type is first used, and fills tables that every instance shares.
		''' Hashtable.Add throws on a duplicate key, so a field name repeated in
		''' SetupCustomPropertyHashtables makes the type fail to initialise.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' "Lien" is the table name; InitClass sets TableName to the same value, so the two
			' must change together.
			MyBase.New("Lien")
			' The default constructor leaves weak relations not obeyed.
			InitClass(false)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="obeyWeakRelations">Flag to control if weak relations have to be obeyed.</param>
		Public Sub New(ByVal obeyWeakRelations As Boolean)
			MyBase.New("Lien")
			' InitClass stores the flag in ObeyWeakRelations, and BuildRelationSet copies it into
			' every relation bucket built afterwards.
			InitClass(obeyWeakRelations)
		End Sub


		''' <summary>Protected constructor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The column fields are looked up and the result set rebuilt only when there is no
			' serialization optimization. Under any other setting this constructor leaves the
			' column fields and _fields unassigned.
			If SerializationHelper.Optimization = SerializationOptimization.None Then
				' The base constructor has already restored the columns, so InitMembers finds them
				' by name. The restored column names must therefore match the names used in
				' InitClass.
				InitMembers()
				' No relation bucket is built here; GetRelationInfo builds a new one whenever it
				' is called.
				BuildResultset()
			End If
		End Sub

		''' <summary>Returns the IEntityFields2 object containing the fields for this typed list</summary>
		''' <returns>Ready to use IEntityFields2 object</returns>
		Public Function GetFieldsInfo() As IEntityFields2 Implements ITypedListLgp2.GetFieldsInfo
			' Returns the list's own field set, not a copy. Changes a caller makes to it stay in
			' effect for this instance.
			Return _fields
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which will return the needed filter to use to filter the content of this typed list</summary>
		''' <returns>A IRelationPredicateBucket with the filter part set to select the content of this typed list.</returns>
		Public Function GetRelationInfo() As IRelationPredicateBucket Implements ITypedListLgp2.GetRelationInfo
			' Each call makes a fresh bucket and replaces the stored one. Predicates a caller
			' added to a bucket returned earlier are not carried into the new one.
			_filterBucket = New RelationPredicateBucket()
			BuildRelationSet()
			Return _filterBucket
		End Function


		''' <summary>Returns a new enumerator for enumerating the rows in this typed list.</summary>
		''' <returns>Ready to use enumerator.</returns>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Enumerates Rows directly, so each item is a LienRow.
			Return Rows.GetEnumerator()
		End Function

		''' <summary>Returns all LienRow objects in this typed list</summary>
		Public Shadows Function [Select]() As LienRow()
			' Returns every row. The cast holds because GetRowType makes the base allocate LienRow
			' arrays.
			Return DirectCast(MyBase.Select(), LienRow())
		End Function

		''' <summary>Returns all LienRow objects in this typed list which match the filter</summary>
		''' <returns>Array of LienRow objects or an empty array if no rows match the filter</returns>
		Public Shadows Function [Select](ByVal filterExpression As String) As LienRow()
			' The filter uses DataColumn expression syntax over column names, as in "Lienamount >
			' 100000". A filter on Phone fails because no column has that name; LienPhone must be
			' used.
			Return DirectCast(MyBase.Select(filterExpression), LienRow())
		End Function

		''' <summary>Returns all LienRow objects in this typed list which match the filter, and which are in the sort order specified</summary>
		''' <returns>Array LienRow objects or an empty array if no rows match the filter</returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As LienRow()
			' The sort is a list of column names, each optionally followed by ASC or DESC, as in
			' "Auctiondate DESC, Lienamount". Sorting on the String column Bpoamount orders text,
			' so "1000" comes before "900".
			Return DirectCast(MyBase.Select(filterExpression, sort), LienRow())
		End Function

		''' <summary>Returns all LienRow objects in this typed list which match the filter, which are in the sort order specified and which have the row state specified</summary>
		''' <returns>Array LienRow objects or an empty array if no rows match the filter</returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As LienRow()
			' recordStates chooses which row states and versions take part, for example
			' DataViewRowState.CurrentRows.
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), LienRow())
		End Function

		''' <summary>Creates a new LienRow instance</summary>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row the table creates is a LienRow. This is what lets Item, the enumerator and
			' the Select overloads treat rows as LienRow.
			Return New LienRow(rowBuilder)
		End Function

		''' <summary>Creates the resultset filter object</summary>
		Private Sub BuildRelationSet()
			' Copies the flag chosen at construction into the bucket, where it governs how the
			' library joins relations marked weak.
			_filterBucket.Relations.ObeyWeakRelations = Me.ObeyWeakRelations
			' This is the only relation in the list: Lien joined to Lender, with no aliases. Every
			' field defined in BuildResultset comes from LienFields, so the join can affect which
			' lien rows the fetch returns without adding any lender column.
			_filterBucket.Relations.Add(LienEntity.Relations.LenderEntityUsingLender, "", "", JoinHint.None)
			' This hook runs from InitClass and again on every GetRelationInfo call. Code placed
			' in it must tolerate running more than once for the same instance.
			OnRelationSetBuilt(_filterBucket.Relations)
		End Sub

		''' <summary>Creates the resultset fields object</summary>
		Private Sub BuildResultset()
			' The set is sized from AmountOfFields before any field is defined. Every index from 0
			' to AmountOfFields - 1 must be defined exactly once before OnResultsetBuilt runs.
			_fields = New ResultsetFields(AmountOfFields)
            _fields.DefineField(LienFields.Startdate, 0, "Startdate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lienposition, 1, "Lienposition", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lienamount, 2, "Lienamount", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Loancost, 3, "Loancost", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Prepaypenalty, 4, "Prepaypenalty", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Paymentamount, 5, "Paymentamount", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Paymentschedule, 6, "Paymentschedule", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Paymenttype, 7, "Paymenttype", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Interestrate, 8, "Interestrate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Balloonamount, 9, "Balloonamount", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Balloondate, 10, "Balloondate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Recordingdate, 11, "Recordingdate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Loantype, 12, "Loantype", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Bpocontact, 13, "Bpocontact", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Bpoamount, 14, "Bpoamount", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Auctionamount, 15, "Auctionamount", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Auctiondate, 16, "Auctiondate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Auctionwinnername, 17, "Auctionwinnername", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Auctionwinningamount, 18, "Auctionwinningamount", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Bookliber, 19, "Bookliber", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Bookpage, 20, "Bookpage", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Redemptiondate, 21, "Redemptiondate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Loannumber, 22, "Loannumber", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Nod, 23, "Nod", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Arrearsamount, 24, "Arrearsamount", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Propertylead, 25, "Propertylead", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Loanterm, 26, "Loanterm", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneycasenumber, 27, "Attorneycasenumber", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneydivision, 28, "Attorneydivision", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Bpocontactphone, 29, "Bpocontactphone", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneycontact, 30, "Attorneycontact", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneyemail, 31, "Attorneyemail", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Paymentaddress, 32, "Paymentaddress", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Paymentcity, 33, "Paymentcity", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Paymentstate, 34, "Paymentstate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Paymentzip, 35, "Paymentzip", "", AggregateFunction.None)
            ' The entity field is Phone, but the alias is LienPhone. That alias is also the
            ' DataColumn name, the InitMembers lookup and the custom property key, so all four
            ' must change together.
            _fields.DefineField(LienFields.Phone, 36, "LienPhone", "", AggregateFunction.None)
            ' Same rule as LienPhone: the entity field is Fax, and the alias, column name, lookup
            ' and key are all LienFax.
            _fields.DefineField(LienFields.Fax, 37, "LienFax", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneyfirm, 38, "Attorneyfirm", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneyaddress, 39, "Attorneyaddress", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneystate, 40, "Attorneystate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneyzip, 41, "Attorneyzip", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneycity, 42, "Attorneycity", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneyphone, 43, "Attorneyphone", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Attorneyfax, 44, "Attorneyfax", "", AggregateFunction.None)
            ' The entity field is Datecollected, but the alias is Dateshortsalecollected. The
            ' DataColumn, the InitMembers lookup and the custom property key all use the alias.
            _fields.DefineField(LienFields.Datecollected, 45, "Dateshortsalecollected", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Discountamount, 46, "Discountamount", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Payoffamount, 47, "Payoffamount", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Offerdescription, 48, "Offerdescription", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Payoffdate, 49, "Payoffdate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Acceptancedate, 50, "Acceptancedate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Counteroffer, 51, "Counteroffer", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Submitteddate, 52, "Submitteddate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Counterdate, 53, "Counterdate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationfullname, 54, "Lossmitigationfullname", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationaddress, 55, "Lossmitigationaddress", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationcity, 56, "Lossmitigationcity", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationstate, 57, "Lossmitigationstate", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationzip, 58, "Lossmitigationzip", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationcounty, 59, "Lossmitigationcounty", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationphone, 60, "Lossmitigationphone", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationfax, 61, "Lossmitigationfax", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationmobile, 62, "Lossmitigationmobile", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationemail, 63, "Lossmitigationemail", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationfirstname, 64, "Lossmitigationfirstname", "", AggregateFunction.None)
            _fields.DefineField(LienFields.Lossmitigationlastname, 65, "Lossmitigationlastname", "", AggregateFunction.None)
			' Hook for partial-class code; it runs only after all 66 fields are defined.
			OnResultsetBuilt(_fields)
		End Sub

		''' <summary>Inits this typed list with default values</summary>
		''' <param name="obeyWeakRelations">Flag to control if weak relations have to be obeyed.</param>
		Protected Overrides Sub InitClass(ByVal obeyWeakRelations As Boolean)
			' Same name as the one passed to the base constructor.
			TableName = "Lien"
			Me.ObeyWeakRelations = obeyWeakRelations
			' Every column is read-only, so changing a value of a row already in the table throws
			' ReadOnlyException. Column names are the aliases from BuildResultset and captions are
			' the entity field names; the two differ only for LienPhone, LienFax and
			' Dateshortsalecollected.
			_columnStartdate = New DataColumn("Startdate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnStartdate
				.ReadOnly = True
				.Caption = "Startdate"
			End With
			Columns.Add(_columnStartdate)
			_columnLienposition = New DataColumn("Lienposition", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLienposition
				.ReadOnly = True
				.Caption = "Lienposition"
			End With
			Columns.Add(_columnLienposition)
			_columnLienamount = New DataColumn("Lienamount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnLienamount
				.ReadOnly = True
				.Caption = "Lienamount"
			End With
			Columns.Add(_columnLienamount)
			_columnLoancost = New DataColumn("Loancost", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnLoancost
				.ReadOnly = True
				.Caption = "Loancost"
			End With
			Columns.Add(_columnLoancost)
			_columnPrepaypenalty = New DataColumn("Prepaypenalty", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnPrepaypenalty
				.ReadOnly = True
				.Caption = "Prepaypenalty"
			End With
			Columns.Add(_columnPrepaypenalty)
			_columnPaymentamount = New DataColumn("Paymentamount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnPaymentamount
				.ReadOnly = True
				.Caption = "Paymentamount"
			End With
			Columns.Add(_columnPaymentamount)
			_columnPaymentschedule = New DataColumn("Paymentschedule", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnPaymentschedule
				.ReadOnly = True
				.Caption = "Paymentschedule"
			End With
			Columns.Add(_columnPaymentschedule)
			_columnPaymenttype = New DataColumn("Paymenttype", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnPaymenttype
				.ReadOnly = True
				.Caption = "Paymenttype"
			End With
			Columns.Add(_columnPaymenttype)
			_columnInterestrate = New DataColumn("Interestrate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnInterestrate
				.ReadOnly = True
				.Caption = "Interestrate"
			End With
			Columns.Add(_columnInterestrate)
			_columnBalloonamount = New DataColumn("Balloonamount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnBalloonamount
				.ReadOnly = True
				.Caption = "Balloonamount"
			End With
			Columns.Add(_columnBalloonamount)
			_columnBalloondate = New DataColumn("Balloondate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnBalloondate
				.ReadOnly = True
				.Caption = "Balloondate"
			End With
			Columns.Add(_columnBalloondate)
			_columnRecordingdate = New DataColumn("Recordingdate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnRecordingdate
				.ReadOnly = True
				.Caption = "Recordingdate"
			End With
			Columns.Add(_columnRecordingdate)
			_columnLoantype = New DataColumn("Loantype", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLoantype
				.ReadOnly = True
				.Caption = "Loantype"
			End With
			Columns.Add(_columnLoantype)
			_columnBpocontact = New DataColumn("Bpocontact", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnBpocontact
				.ReadOnly = True
				.Caption = "Bpocontact"
			End With
			Columns.Add(_columnBpocontact)
			' Bpoamount is typed String, unlike the Decimal amount columns, so Select filters and
			' sorts on it compare text.
			_columnBpoamount = New DataColumn("Bpoamount", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnBpoamount
				.ReadOnly = True
				.Caption = "Bpoamount"
			End With
			Columns.Add(_columnBpoamount)
			_columnAuctionamount = New DataColumn("Auctionamount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnAuctionamount
				.ReadOnly = True
				.Caption = "Auctionamount"
			End With
			Columns.Add(_columnAuctionamount)
			_columnAuctiondate = New DataColumn("Auctiondate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnAuctiondate
				.ReadOnly = True
				.Caption = "Auctiondate"
			End With
			Columns.Add(_columnAuctiondate)
			_columnAuctionwinnername = New DataColumn("Auctionwinnername", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAuctionwinnername
				.ReadOnly = True
				.Caption = "Auctionwinnername"
			End With
			Columns.Add(_columnAuctionwinnername)
			_columnAuctionwinningamount = New DataColumn("Auctionwinningamount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnAuctionwinningamount
				.ReadOnly = True
				.Caption = "Auctionwinningamount"
			End With
			Columns.Add(_columnAuctionwinningamount)
			_columnBookliber = New DataColumn("Bookliber", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnBookliber
				.ReadOnly = True
				.Caption = "Bookliber"
			End With
			Columns.Add(_columnBookliber)
			_columnBookpage = New DataColumn("Bookpage", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnBookpage
				.ReadOnly = True
				.Caption = "Bookpage"
			End With
			Columns.Add(_columnBookpage)
			_columnRedemptiondate = New DataColumn("Redemptiondate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnRedemptiondate
				.ReadOnly = True
				.Caption = "Redemptiondate"
			End With
			Columns.Add(_columnRedemptiondate)
			_columnLoannumber = New DataColumn("Loannumber", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLoannumber
				.ReadOnly = True
				.Caption = "Loannumber"
			End With
			Columns.Add(_columnLoannumber)
			_columnNod = New DataColumn("Nod", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnNod
				.ReadOnly = True
				.Caption = "Nod"
			End With
			Columns.Add(_columnNod)
			_columnArrearsamount = New DataColumn("Arrearsamount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnArrearsamount
				.ReadOnly = True
				.Caption = "Arrearsamount"
			End With
			Columns.Add(_columnArrearsamount)
			_columnPropertylead = New DataColumn("Propertylead", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnPropertylead
				.ReadOnly = True
				.Caption = "Propertylead"
			End With
			Columns.Add(_columnPropertylead)
			_columnLoanterm = New DataColumn("Loanterm", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLoanterm
				.ReadOnly = True
				.Caption = "Loanterm"
			End With
			Columns.Add(_columnLoanterm)
			_columnAttorneycasenumber = New DataColumn("Attorneycasenumber", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneycasenumber
				.ReadOnly = True
				.Caption = "Attorneycasenumber"
			End With
			Columns.Add(_columnAttorneycasenumber)
			_columnAttorneydivision = New DataColumn("Attorneydivision", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneydivision
				.ReadOnly = True
				.Caption = "Attorneydivision"
			End With
			Columns.Add(_columnAttorneydivision)
			_columnBpocontactphone = New DataColumn("Bpocontactphone", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnBpocontactphone
				.ReadOnly = True
				.Caption = "Bpocontactphone"
			End With
			Columns.Add(_columnBpocontactphone)
			_columnAttorneycontact = New DataColumn("Attorneycontact", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneycontact
				.ReadOnly = True
				.Caption = "Attorneycontact"
			End With
			Columns.Add(_columnAttorneycontact)
			_columnAttorneyemail = New DataColumn("Attorneyemail", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneyemail
				.ReadOnly = True
				.Caption = "Attorneyemail"
			End With
			Columns.Add(_columnAttorneyemail)
			_columnPaymentaddress = New DataColumn("Paymentaddress", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnPaymentaddress
				.ReadOnly = True
				.Caption = "Paymentaddress"
			End With
			Columns.Add(_columnPaymentaddress)
			_columnPaymentcity = New DataColumn("Paymentcity", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnPaymentcity
				.ReadOnly = True
				.Caption = "Paymentcity"
			End With
			Columns.Add(_columnPaymentcity)
			_columnPaymentstate = New DataColumn("Paymentstate", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnPaymentstate
				.ReadOnly = True
				.Caption = "Paymentstate"
			End With
			Columns.Add(_columnPaymentstate)
			_columnPaymentzip = New DataColumn("Paymentzip", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnPaymentzip
				.ReadOnly = True
				.Caption = "Paymentzip"
			End With
			Columns.Add(_columnPaymentzip)
			' The column is named LienPhone and captioned Phone. Filters, sorts and the
			' InitMembers lookup use the name, never the caption.
			_columnLienPhone = New DataColumn("LienPhone", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLienPhone
				.ReadOnly = True
				.Caption = "Phone"
			End With
			Columns.Add(_columnLienPhone)
			' Same split as LienPhone: the name is LienFax, the caption Fax.
			_columnLienFax = New DataColumn("LienFax", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLienFax
				.ReadOnly = True
				.Caption = "Fax"
			End With
			Columns.Add(_columnLienFax)
			_columnAttorneyfirm = New DataColumn("Attorneyfirm", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneyfirm
				.ReadOnly = True
				.Caption = "Attorneyfirm"
			End With
			Columns.Add(_columnAttorneyfirm)
			_columnAttorneyaddress = New DataColumn("Attorneyaddress", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneyaddress
				.ReadOnly = True
				.Caption = "Attorneyaddress"
			End With
			Columns.Add(_columnAttorneyaddress)
			_columnAttorneystate = New DataColumn("Attorneystate", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneystate
				.ReadOnly = True
				.Caption = "Attorneystate"
			End With
			Columns.Add(_columnAttorneystate)
			_columnAttorneyzip = New DataColumn("Attorneyzip", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneyzip
				.ReadOnly = True
				.Caption = "Attorneyzip"
			End With
			Columns.Add(_columnAttorneyzip)
			_columnAttorneycity = New DataColumn("Attorneycity", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneycity
				.ReadOnly = True
				.Caption = "Attorneycity"
			End With
			Columns.Add(_columnAttorneycity)
			_columnAttorneyphone = New DataColumn("Attorneyphone", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneyphone
				.ReadOnly = True
				.Caption = "Attorneyphone"
			End With
			Columns.Add(_columnAttorneyphone)
			_columnAttorneyfax = New DataColumn("Attorneyfax", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnAttorneyfax
				.ReadOnly = True
				.Caption = "Attorneyfax"
			End With
			Columns.Add(_columnAttorneyfax)
			' Named Dateshortsalecollected after the alias, captioned Datecollected after the
			' entity field.
			_columnDateshortsalecollected = New DataColumn("Dateshortsalecollected", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnDateshortsalecollected
				.ReadOnly = True
				.Caption = "Datecollected"
			End With
			Columns.Add(_columnDateshortsalecollected)
			_columnDiscountamount = New DataColumn("Discountamount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnDiscountamount
				.ReadOnly = True
				.Caption = "Discountamount"
			End With
			Columns.Add(_columnDiscountamount)
			_columnPayoffamount = New DataColumn("Payoffamount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnPayoffamount
				.ReadOnly = True
				.Caption = "Payoffamount"
			End With
			Columns.Add(_columnPayoffamount)
			_columnOfferdescription = New DataColumn("Offerdescription", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnOfferdescription
				.ReadOnly = True
				.Caption = "Offerdescription"
			End With
			Columns.Add(_columnOfferdescription)
			_columnPayoffdate = New DataColumn("Payoffdate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnPayoffdate
				.ReadOnly = True
				.Caption = "Payoffdate"
			End With
			Columns.Add(_columnPayoffdate)
			_columnAcceptancedate = New DataColumn("Acceptancedate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnAcceptancedate
				.ReadOnly = True
				.Caption = "Acceptancedate"
			End With
			Columns.Add(_columnAcceptancedate)
			_columnCounteroffer = New DataColumn("Counteroffer", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			With _columnCounteroffer
				.ReadOnly = True
				.Caption = "Counteroffer"
			End With
			Columns.Add(_columnCounteroffer)
			_columnSubmitteddate = New DataColumn("Submitteddate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnSubmitteddate
				.ReadOnly = True
				.Caption = "Submitteddate"
			End With
			Columns.Add(_columnSubmitteddate)
			_columnCounterdate = New DataColumn("Counterdate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
			With _columnCounterdate
				.ReadOnly = True
				.Caption = "Counterdate"
			End With
			Columns.Add(_columnCounterdate)
			_columnLossmitigationfullname = New DataColumn("Lossmitigationfullname", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationfullname
				.ReadOnly = True
				.Caption = "Lossmitigationfullname"
			End With
			Columns.Add(_columnLossmitigationfullname)
			_columnLossmitigationaddress = New DataColumn("Lossmitigationaddress", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationaddress
				.ReadOnly = True
				.Caption = "Lossmitigationaddress"
			End With
			Columns.Add(_columnLossmitigationaddress)
			_columnLossmitigationcity = New DataColumn("Lossmitigationcity", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationcity
				.ReadOnly = True
				.Caption = "Lossmitigationcity"
			End With
			Columns.Add(_columnLossmitigationcity)
			_columnLossmitigationstate = New DataColumn("Lossmitigationstate", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationstate
				.ReadOnly = True
				.Caption = "Lossmitigationstate"
			End With
			Columns.Add(_columnLossmitigationstate)
			_columnLossmitigationzip = New DataColumn("Lossmitigationzip", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationzip
				.ReadOnly = True
				.Caption = "Lossmitigationzip"
			End With
			Columns.Add(_columnLossmitigationzip)
			_columnLossmitigationcounty = New DataColumn("Lossmitigationcounty", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationcounty
				.ReadOnly = True
				.Caption = "Lossmitigationcounty"
			End With
			Columns.Add(_columnLossmitigationcounty)
			_columnLossmitigationphone = New DataColumn("Lossmitigationphone", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationphone
				.ReadOnly = True
				.Caption = "Lossmitigationphone"
			End With
			Columns.Add(_columnLossmitigationphone)
			_columnLossmitigationfax = New DataColumn("Lossmitigationfax", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationfax
				.ReadOnly = True
				.Caption = "Lossmitigationfax"
			End With
			Columns.Add(_columnLossmitigationfax)
			_columnLossmitigationmobile = New DataColumn("Lossmitigationmobile", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationmobile
				.ReadOnly = True
				.Caption = "Lossmitigationmobile"
			End With
			Columns.Add(_columnLossmitigationmobile)
			_columnLossmitigationemail = New DataColumn("Lossmitigationemail", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationemail
				.ReadOnly = True
				.Caption = "Lossmitigationemail"
			End With
			Columns.Add(_columnLossmitigationemail)
			_columnLossmitigationfirstname = New DataColumn("Lossmitigationfirstname", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationfirstname
				.ReadOnly = True
				.Caption = "Lossmitigationfirstname"
			End With
			Columns.Add(_columnLossmitigationfirstname)
			_columnLossmitigationlastname = New DataColumn("Lossmitigationlastname", GetType(String), Nothing, System.Data.MappingType.Element)
			With _columnLossmitigationlastname
				.ReadOnly = True
				.Caption = "Lossmitigationlastname"
			End With
			Columns.Add(_columnLossmitigationlastname)
			' Fields are defined only after all 66 columns exist. A relation bucket is then built
			' so the list is complete before GetRelationInfo is first called. OnInitialized runs
			' last, so its hook sees the columns, the fields and the relations.
			BuildResultset()
			_filterBucket = New RelationPredicateBucket()
			BuildRelationSet()
			OnInitialized()
		End Sub
	
		''' <summary>Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			' Points every column field at this instance's own columns, looked up by name.
			' Columns(name) returns Nothing for a name it lacks, so a column renamed in InitClass
			' but not here leaves the matching property returning Nothing.
			_columnStartdate = Columns("Startdate")
			_columnLienposition = Columns("Lienposition")
			_columnLienamount = Columns("Lienamount")
			_columnLoancost = Columns("Loancost")
			_columnPrepaypenalty = Columns("Prepaypenalty")
			_columnPaymentamount = Columns("Paymentamount")
			_columnPaymentschedule = Columns("Paymentschedule")
			_columnPaymenttype = Columns("Paymenttype")
			_columnInterestrate = Columns("Interestrate")
			_columnBalloonamount = Columns("Balloonamount")
			_columnBalloondate = Columns("Balloondate")
			_columnRecordingdate = Columns("Recordingdate")
			_columnLoantype = Columns("Loantype")
			_columnBpocontact = Columns("Bpocontact")
			_columnBpoamount = Columns("Bpoamount")
			_columnAuctionamount = Columns("Auctionamount")
			_columnAuctiondate = Columns("Auctiondate")
			_columnAuctionwinnername = Columns("Auctionwinnername")
			_columnAuctionwinningamount = Columns("Auctionwinningamount")
			_columnBookliber = Columns("Bookliber")
			_columnBookpage = Columns("Bookpage")
			_columnRedemptiondate = Columns("Redemptiondate")
			_columnLoannumber = Columns("Loannumber")
			_columnNod = Columns("Nod")
			_columnArrearsamount = Columns("Arrearsamount")
			_columnPropertylead = Columns("Propertylead")
			_columnLoanterm = Columns("Loanterm")
			_columnAttorneycasenumber = Columns("Attorneycasenumber")
			_columnAttorneydivision = Columns("Attorneydivision")
			_columnBpocontactphone = Columns("Bpocontactphone")
			_columnAttorneycontact = Columns("Attorneycontact")
			_columnAttorneyemail = Columns("Attorneyemail")
			_columnPaymentaddress = Columns("Paymentaddress")
			_columnPaymentcity = Columns("Paymentcity")
			_columnPaymentstate = Columns("Paymentstate")
			_columnPaymentzip = Columns("Paymentzip")
			_columnLienPhone = Columns("LienPhone")
			_columnLienFax = Columns("LienFax")
			_columnAttorneyfirm = Columns("Attorneyfirm")
			_columnAttorneyaddress = Columns("Attorneyaddress")
			_columnAttorneystate = Columns("Attorneystate")
			_columnAttorneyzip = Columns("Attorneyzip")
			_columnAttorneycity = Columns("Attorneycity")
			_columnAttorneyphone = Columns("Attorneyphone")
			_columnAttorneyfax = Columns("Attorneyfax")
			_columnDateshortsalecollected = Columns("Dateshortsalecollected")
			_columnDiscountamount = Columns("Discountamount")
			_columnPayoffamount = Columns("Payoffamount")
			_columnOfferdescription = Columns("Offerdescription")
			_columnPayoffdate = Columns("Payoffdate")
			_columnAcceptancedate = Columns("Acceptancedate")
			_columnCounteroffer = Columns("Counteroffer")
			_columnSubmitteddate = Columns("Submitteddate")
			_columnCounterdate = Columns("Counterdate")
			_columnLossmitigationfullname = Columns("Lossmitigationfullname")
			_columnLossmitigationaddress = Columns("Lossmitigationaddress")
			_columnLossmitigationcity = Columns("Lossmitigationcity")
			_columnLossmitigationstate = Columns("Lossmitigationstate")
			_columnLossmitigationzip = Columns("Lossmitigationzip")
			_columnLossmitigationcounty = Columns("Lossmitigationcounty")
			_columnLossmitigationphone = Columns("Lossmitigationphone")
			_columnLossmitigationfax = Columns("Lossmitigationfax")
			_columnLossmitigationmobile = Columns("Lossmitigationmobile")
			_columnLossmitigationemail = Columns("Lossmitigationemail")
			_columnLossmitigationfirstname = Columns("Lossmitigationfirstname")
			_columnLossmitigationlastname = Columns("Lossmitigationlastname")
			' OnInitialized runs here as well as at the end of InitClass. A clone therefore passes
			' through it twice: once through the constructor CreateInstance calls, and once here.
			OnInitialized()
		End Sub
	
		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both tables start empty; only the per-field table gets entries below.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			' Each field gets its own new Hashtable, so no two keys share a table. The keys are
			' the column names.
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Startdate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lienposition", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lienamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Loancost", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Prepaypenalty", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Paymentamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Paymentschedule", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Paymenttype", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Interestrate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Balloonamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Balloondate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Recordingdate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Loantype", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Bpocontact", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Bpoamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Auctionamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Auctiondate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Auctionwinnername", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Auctionwinningamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Bookliber", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Bookpage", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Redemptiondate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Loannumber", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Nod", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Arrearsamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Propertylead", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Loanterm", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneycasenumber", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneydivision", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Bpocontactphone", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneycontact", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneyemail", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Paymentaddress", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Paymentcity", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Paymentstate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Paymentzip", fieldHashtable)
			fieldHashtable = New Hashtable()
			' The key is the alias LienPhone, not the entity field name Phone.
			_fieldsCustomProperties.Add("LienPhone", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("LienFax", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneyfirm", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneyaddress", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneystate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneyzip", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneycity", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneyphone", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Attorneyfax", fieldHashtable)
			fieldHashtable = New Hashtable()
			' The key is the alias Dateshortsalecollected, not the entity field name
			' Datecollected.
			_fieldsCustomProperties.Add("Dateshortsalecollected", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Discountamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Payoffamount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Offerdescription", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Payoffdate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Acceptancedate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Counteroffer", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Submitteddate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Counterdate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationfullname", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationaddress", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationcity", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationstate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationzip", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationcounty", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationphone", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationfax", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationmobile", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationemail", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationfirstname", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Lossmitigationlastname", fieldHashtable)

		End Sub
	
		''' <summary>Returns the System.Type of the row objects in this typed list.</summary>
		''' <returns>System.Type of the row objects in this typed list.</returns>
		Protected Overrides Function GetRowType() As System.Type
			' The base table allocates the arrays that Select returns using this type, so Select
			' yields real LienRow arrays. The DirectCast calls in the Select overloads depend on
			' this and would throw InvalidCastException if another type were returned here.
			Return GetType(LienRow)
		End Function

		''' <summary>Clones this instance.</summary>
		''' <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			' The base clone builds the new table through CreateInstance and copies the schema but
			' no rows. InitMembers then points the clone's column fields at the columns the clone
			' actually holds.
			Dim clonedList As LienTypedList = CType(MyBase.Clone(), LienTypedList)
			clonedList.InitMembers()
			Return clonedList
		End Function
	

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Runs the default constructor, so the new table is built with weak relations not
			' obeyed, whatever this instance uses.
			Return New LienTypedList()
		End Function


		''' <summary>Returns the amount of rows in this collection.</summary>
		<Browsable(False)> _
		Public Overrides ReadOnly Property Count() As Integer
			Get
				' Counts every row in Rows, including rows in the Deleted state, and ignores any
				' filter passed to Select.
				Return Rows.Count
			End Get
		End Property

		''' <summary>Returns a hashlist with the custom properties for this typed list.</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				' Same table for every instance, and empty as set up here.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns a hashlist with the custom properties for this typed list and its type.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				' Overridable so a subclass can supply its own table; by default it returns the
				' shared one.
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns a hashlist with the custom properties for the Fields of this typed list.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				' Holds 66 entries, one per column name, each mapped to its own empty Hashtable.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a hashlist with the custom properties for the Fields of this typed list and their type.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return FieldsCustomProperties
			End Get
		End Property
	

		''' <summary>Returns a LienRow object based on the index specified. Index values start with 0.</summary>
		''' <returns>The row at the index specified.</returns>
		Public Default ReadOnly Property Item(ByVal index As Integer) As LienRow
			Get
				' The index is zero-based; a value outside 0 to Count - 1 makes the row collection
				' throw IndexOutOfRangeException.
				Return DirectCast(Rows(index), LienRow)
			End Get
		End Property
		
		''' <summary>Returns the column object belonging to the table field Startdate </summary>
		Friend ReadOnly Property StartdateColumn() As DataColumn
			Get
				' Returns Nothing when the field was never assigned, as after deserialization with
				' an optimization other than None. The same holds for every column property below.
				Return _columnStartdate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lienposition </summary>
		Friend ReadOnly Property LienpositionColumn() As DataColumn
			Get
				Return _columnLienposition
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lienamount </summary>
		Friend ReadOnly Property LienamountColumn() As DataColumn
			Get
				Return _columnLienamount
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Loancost </summary>
		Friend ReadOnly Property LoancostColumn() As DataColumn
			Get
				Return _columnLoancost
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Prepaypenalty </summary>
		Friend ReadOnly Property PrepaypenaltyColumn() As DataColumn
			Get
				Return _columnPrepaypenalty
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Paymentamount </summary>
		Friend ReadOnly Property PaymentamountColumn() As DataColumn
			Get
				Return _columnPaymentamount
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Paymentschedule </summary>
		Friend ReadOnly Property PaymentscheduleColumn() As DataColumn
			Get
				Return _columnPaymentschedule
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Paymenttype </summary>
		Friend ReadOnly Property PaymenttypeColumn() As DataColumn
			Get
				Return _columnPaymenttype
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Interestrate </summary>
		Friend ReadOnly Property InterestrateColumn() As DataColumn
			Get
				Return _columnInterestrate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Balloonamount </summary>
		Friend ReadOnly Property BalloonamountColumn() As DataColumn
			Get
				Return _columnBalloonamount
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Balloondate </summary>
		Friend ReadOnly Property BalloondateColumn() As DataColumn
			Get
				Return _columnBalloondate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Recordingdate </summary>
		Friend ReadOnly Property RecordingdateColumn() As DataColumn
			Get
				Return _columnRecordingdate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Loantype </summary>
		Friend ReadOnly Property LoantypeColumn() As DataColumn
			Get
				Return _columnLoantype
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Bpocontact </summary>
		Friend ReadOnly Property BpocontactColumn() As DataColumn
			Get
				Return _columnBpocontact
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Bpoamount </summary>
		Friend ReadOnly Property BpoamountColumn() As DataColumn
			Get
				Return _columnBpoamount
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Auctionamount </summary>
		Friend ReadOnly Property AuctionamountColumn() As DataColumn
			Get
				Return _columnAuctionamount
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Auctiondate </summary>
		Friend ReadOnly Property AuctiondateColumn() As DataColumn
			Get
				Return _columnAuctiondate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Auctionwinnername </summary>
		Friend ReadOnly Property AuctionwinnernameColumn() As DataColumn
			Get
				Return _columnAuctionwinnername
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Auctionwinningamount </summary>
		Friend ReadOnly Property AuctionwinningamountColumn() As DataColumn
			Get
				Return _columnAuctionwinningamount
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Bookliber </summary>
		Friend ReadOnly Property BookliberColumn() As DataColumn
			Get
				Return _columnBookliber
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Bookpage </summary>
		Friend ReadOnly Property BookpageColumn() As DataColumn
			Get
				Return _columnBookpage
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Redemptiondate </summary>
		Friend ReadOnly Property RedemptiondateColumn() As DataColumn
			Get
				Return _columnRedemptiondate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Loannumber </summary>
		Friend ReadOnly Property LoannumberColumn() As DataColumn
			Get
				Return _columnLoannumber
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Nod </summary>
		Friend ReadOnly Property NodColumn() As DataColumn
			Get
				Return _columnNod
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Arrearsamount </summary>
		Friend ReadOnly Property ArrearsamountColumn() As DataColumn
			Get
				Return _columnArrearsamount
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Propertylead </summary>
		Friend ReadOnly Property PropertyleadColumn() As DataColumn
			Get
				Return _columnPropertylead
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Loanterm </summary>
		Friend ReadOnly Property LoantermColumn() As DataColumn
			Get
				Return _columnLoanterm
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneycasenumber </summary>
		Friend ReadOnly Property AttorneycasenumberColumn() As DataColumn
			Get
				Return _columnAttorneycasenumber
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneydivision </summary>
		Friend ReadOnly Property AttorneydivisionColumn() As DataColumn
			Get
				Return _columnAttorneydivision
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Bpocontactphone </summary>
		Friend ReadOnly Property BpocontactphoneColumn() As DataColumn
			Get
				Return _columnBpocontactphone
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneycontact </summary>
		Friend ReadOnly Property AttorneycontactColumn() As DataColumn
			Get
				Return _columnAttorneycontact
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneyemail </summary>
		Friend ReadOnly Property AttorneyemailColumn() As DataColumn
			Get
				Return _columnAttorneyemail
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Paymentaddress </summary>
		Friend ReadOnly Property PaymentaddressColumn() As DataColumn
			Get
				Return _columnPaymentaddress
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Paymentcity </summary>
		Friend ReadOnly Property PaymentcityColumn() As DataColumn
			Get
				Return _columnPaymentcity
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Paymentstate </summary>
		Friend ReadOnly Property PaymentstateColumn() As DataColumn
			Get
				Return _columnPaymentstate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Paymentzip </summary>
		Friend ReadOnly Property PaymentzipColumn() As DataColumn
			Get
				Return _columnPaymentzip
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field LienPhone </summary>
		Friend ReadOnly Property LienPhoneColumn() As DataColumn
			Get
				Return _columnLienPhone
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field LienFax </summary>
		Friend ReadOnly Property LienFaxColumn() As DataColumn
			Get
				Return _columnLienFax
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneyfirm </summary>
		Friend ReadOnly Property AttorneyfirmColumn() As DataColumn
			Get
				Return _columnAttorneyfirm
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneyaddress </summary>
		Friend ReadOnly Property AttorneyaddressColumn() As DataColumn
			Get
				Return _columnAttorneyaddress
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneystate </summary>
		Friend ReadOnly Property AttorneystateColumn() As DataColumn
			Get
				Return _columnAttorneystate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneyzip </summary>
		Friend ReadOnly Property AttorneyzipColumn() As DataColumn
			Get
				Return _columnAttorneyzip
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneycity </summary>
		Friend ReadOnly Property AttorneycityColumn() As DataColumn
			Get
				Return _columnAttorneycity
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneyphone </summary>
		Friend ReadOnly Property AttorneyphoneColumn() As DataColumn
			Get
				Return _columnAttorneyphone
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Attorneyfax </summary>
		Friend ReadOnly Property AttorneyfaxColumn() As DataColumn
			Get
				Return _columnAttorneyfax
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Dateshortsalecollected </summary>
		Friend ReadOnly Property DateshortsalecollectedColumn() As DataColumn
			Get
				Return _columnDateshortsalecollected
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Discountamount </summary>
		Friend ReadOnly Property DiscountamountColumn() As DataColumn
			Get
				Return _columnDiscountamount
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Payoffamount </summary>
		Friend ReadOnly Property PayoffamountColumn() As DataColumn
			Get
				Return _columnPayoffamount
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Offerdescription </summary>
		Friend ReadOnly Property OfferdescriptionColumn() As DataColumn
			Get
				Return _columnOfferdescription
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Payoffdate </summary>
		Friend ReadOnly Property PayoffdateColumn() As DataColumn
			Get
				Return _columnPayoffdate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Acceptancedate </summary>
		Friend ReadOnly Property AcceptancedateColumn() As DataColumn
			Get
				Return _columnAcceptancedate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Counteroffer </summary>
		Friend ReadOnly Property CounterofferColumn() As DataColumn
			Get
				Return _columnCounteroffer
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Submitteddate </summary>
		Friend ReadOnly Property SubmitteddateColumn() As DataColumn
			Get
				Return _columnSubmitteddate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Counterdate </summary>
		Friend ReadOnly Property CounterdateColumn() As DataColumn
			Get
				Return _columnCounterdate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationfullname </summary>
		Friend ReadOnly Property LossmitigationfullnameColumn() As DataColumn
			Get
				Return _columnLossmitigationfullname
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationaddress </summary>
		Friend ReadOnly Property LossmitigationaddressColumn() As DataColumn
			Get
				Return _columnLossmitigationaddress
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationcity </summary>
		Friend ReadOnly Property LossmitigationcityColumn() As DataColumn
			Get
				Return _columnLossmitigationcity
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationstate </summary>
		Friend ReadOnly Property LossmitigationstateColumn() As DataColumn
			Get
				Return _columnLossmitigationstate
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationzip </summary>
		Friend ReadOnly Property LossmitigationzipColumn() As DataColumn
			Get
				Return _columnLossmitigationzip
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationcounty </summary>
		Friend ReadOnly Property LossmitigationcountyColumn() As DataColumn
			Get
				Return _columnLossmitigationcounty
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationphone </summary>
		Friend ReadOnly Property LossmitigationphoneColumn() As DataColumn
			Get
				Return _columnLossmitigationphone
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationfax </summary>
		Friend ReadOnly Property LossmitigationfaxColumn() As DataColumn
			Get
				Return _columnLossmitigationfax
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationmobile </summary>
		Friend ReadOnly Property LossmitigationmobileColumn() As DataColumn
			Get
				Return _columnLossmitigationmobile
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationemail </summary>
		Friend ReadOnly Property LossmitigationemailColumn() As DataColumn
			Get
				Return _columnLossmitigationemail
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationfirstname </summary>
		Friend ReadOnly Property LossmitigationfirstnameColumn() As DataColumn
			Get
				Return _columnLossmitigationfirstname
			End Get
		End Property
		''' <summary>Returns the column object belonging to the table field Lossmitigationlastname </summary>
		Friend ReadOnly Property LossmitigationlastnameColumn() As DataColumn
			Get
				Return _columnLossmitigationlastname
			End Get
		End Property



	End Class
End Namespace
