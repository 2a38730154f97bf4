' Wraps one row of the lien typed list so each column can be read and written as a typed property
' instead of by indexing. Every column follows the same pattern: a property whose getter first
' checks for a database null and, in that case, returns the helper's default for the column's
' type; a function that reports that null; and a sub that stores DBNull. Each accessor reaches its
' column through the parent table cached by the constructor, so the row must belong to a
' LienTypedList. All reads and writes go through the base DataRow indexer and IsNull, so the
' table's constraints, column events and row-state rules apply to every call.
Namespace TypedListClasses

	''' <summary> 
	''' Represents a DataRow of a typed DataTable.
	''' </summary>
	Public Class LienRow
		Inherits System.Data.DataRow

		''' <summary>
		''' Parent table cached once by the constructor. Every accessor below reads its DataColumn
		''' object from here rather than looking the column up by name, so nothing in the class
		''' works until this is set.
		''' </summary>
		Private _parent As LienTypedList
		
		#Region "CDTOR - Only called from derived DataTable class"
		''' <summary>
		''' Protected Friend keeps construction within this assembly or derived classes. The builder
		''' comes from the owning table when it creates a row, so user code gets rows through the
		''' table rather than calling this directly.
		''' </summary>
		Protected Friend Sub New(ByVal rowBuilder As System.Data.DataRowBuilder)
			MyBase.New(rowBuilder)
			' The base constructor has already tied the row to its table, so Table is available
			' here. The cast throws InvalidCastException if the table is any other type, which
			' stops the row from being bound to columns it does not have.
			_parent = CType(Table, LienTypedList)
		End Sub
		#End Region 'CDTOR - Only called from derived DataTable class

		#Region "Custom Typed Row Property Accessors"
			
		''' <summary>
		''' DateTime column. When the cell holds DBNull, the getter returns the helper's default for
		''' DateTime instead of throwing, so a caller who must tell "no value" from a real date
		''' should call IsStartdateNull first.
		''' </summary>
		Public Property Startdate() As System.DateTime
			Get
				If IsStartdateNull Then
					' The helper returns Object and the value is converted here. This branch runs
					' only for a DBNull cell, never for a stored value.
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					' Indexing reads the Default row version: the proposed value while an edit
					' begun with BeginEdit is open, and the current value otherwise. A deleted row
					' throws here.
					Return CType(Me(_parent.StartdateColumn), DateTime)
				End If
			End Get
			Set
				' Writing through the indexer raises the table's ColumnChanging and ColumnChanged
				' events and moves an Unchanged row to Modified. A ReadOnly column throws here
				' instead of storing the value.
				Me(_parent.StartdateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Checks the same Default version the getter reads, so its answer always matches the
		''' branch the getter will take.
		''' </summary>
		Public Function IsStartdateNull() As Boolean
			Return IsNull(_parent.StartdateColumn)
		End Function
		Public Sub SetStartdateNull()
			' If the column disallows nulls, storing DBNull throws NoNullAllowedException.
			' Otherwise the getter returns the helper default from then on, not the value stored
			' before.
			Me(_parent.StartdateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' String column. On DBNull the getter yields whatever the helper gives for String, so a
		''' result equal to that default may come from a null cell or from a stored value;
		''' IsLienpositionNull settles which.
		''' </summary>
		Public Property Lienposition() As System.String
			Get
				If IsLienpositionNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					' The table converts written values to the column's data type, so this cast
					' depends on that type being String.
					Return CType(Me(_parent.LienpositionColumn), String)
				End If
			End Get
			Set
				Me(_parent.LienpositionColumn) = value
			End Set
		End Property
		Public Function IsLienpositionNull() As Boolean
			Return IsNull(_parent.LienpositionColumn)
		End Function
		Public Sub SetLienpositionNull()
			Me(_parent.LienpositionColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Decimal column, stored exactly as given. Setting 125000.50 and reading it back yields
		''' 125000.50, because this class does no rounding.
		''' </summary>
		Public Property Lienamount() As System.Decimal
			Get
				If IsLienamountNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					' The unboxing cast needs the stored object to be a Decimal; a column of any
					' other data type would throw InvalidCastException here rather than on write.
					Return CType(Me(_parent.LienamountColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.LienamountColumn) = value
			End Set
		End Property
		Public Function IsLienamountNull() As Boolean
			Return IsNull(_parent.LienamountColumn)
		End Function
		Public Sub SetLienamountNull()
			Me(_parent.LienamountColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' A null cell reads as the Decimal default, so summing Loancost with Lienamount on a row
		''' where either is null quietly includes that default. Check both Is...Null functions
		''' before doing arithmetic.
		''' </summary>
		Public Property Loancost() As System.Decimal
			Get
				If IsLoancostNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.LoancostColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.LoancostColumn) = value
			End Set
		End Property
		Public Function IsLoancostNull() As Boolean
			Return IsNull(_parent.LoancostColumn)
		End Function
		Public Sub SetLoancostNull()
			Me(_parent.LoancostColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Held as text, not as a number or a flag, so any comparison or calculation on it has to
		''' parse the string first.
		''' </summary>
		Public Property Prepaypenalty() As System.String
			Get
				If IsPrepaypenaltyNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.PrepaypenaltyColumn), String)
				End If
			End Get
			Set
				Me(_parent.PrepaypenaltyColumn) = value
			End Set
		End Property
		Public Function IsPrepaypenaltyNull() As Boolean
			Return IsNull(_parent.PrepaypenaltyColumn)
		End Function
		Public Sub SetPrepaypenaltyNull()
			Me(_parent.PrepaypenaltyColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Decimal keeps the scale it was given. A payment set as 1250.00 keeps both decimal places
		''' when read back or formatted, and is still equal to 1250.
		''' </summary>
		Public Property Paymentamount() As System.Decimal
			Get
				If IsPaymentamountNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.PaymentamountColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.PaymentamountColumn) = value
			End Set
		End Property
		Public Function IsPaymentamountNull() As Boolean
			Return IsNull(_parent.PaymentamountColumn)
		End Function
		Public Sub SetPaymentamountNull()
			Me(_parent.PaymentamountColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Free text with no list of allowed values enforced here; any string the column accepts is
		''' stored.
		''' </summary>
		Public Property Paymentschedule() As System.String
			Get
				If IsPaymentscheduleNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.PaymentscheduleColumn), String)
				End If
			End Get
			Set
				Me(_parent.PaymentscheduleColumn) = value
			End Set
		End Property
		Public Function IsPaymentscheduleNull() As Boolean
			Return IsNull(_parent.PaymentscheduleColumn)
		End Function
		Public Sub SetPaymentscheduleNull()
			Me(_parent.PaymentscheduleColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' A plain string like Paymentschedule. If the table gives the column a MaxLength, a longer
		''' value throws on write; that is the only limit.
		''' </summary>
		Public Property Paymenttype() As System.String
			Get
				If IsPaymenttypeNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.PaymenttypeColumn), String)
				End If
			End Get
			Set
				Me(_parent.PaymenttypeColumn) = value
			End Set
		End Property
		Public Function IsPaymenttypeNull() As Boolean
			Return IsNull(_parent.PaymenttypeColumn)
		End Function
		Public Sub SetPaymenttypeNull()
			Me(_parent.PaymenttypeColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' The scale of the rate is not fixed here. 5.25 and 0.0525 are both stored as given, so
		''' callers must agree on one form.
		''' </summary>
		Public Property Interestrate() As System.Decimal
			Get
				If IsInterestrateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.InterestrateColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.InterestrateColumn) = value
			End Set
		End Property
		Public Function IsInterestrateNull() As Boolean
			Return IsNull(_parent.InterestrateColumn)
		End Function
		Public Sub SetInterestrateNull()
			Me(_parent.InterestrateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Balloonamount and Balloondate are independent columns. Nothing here requires one to be
		''' set when the other is, so each has its own null check.
		''' </summary>
		Public Property Balloonamount() As System.Decimal
			Get
				If IsBalloonamountNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.BalloonamountColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.BalloonamountColumn) = value
			End Set
		End Property
		Public Function IsBalloonamountNull() As Boolean
			Return IsNull(_parent.BalloonamountColumn)
		End Function
		Public Sub SetBalloonamountNull()
			Me(_parent.BalloonamountColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' A DateTime keeps the time of day and Kind it was assigned; nothing here truncates it to
		''' a date. Equality tests against a date-only value fail unless the time part is removed
		''' first.
		''' </summary>
		Public Property Balloondate() As System.DateTime
			Get
				If IsBalloondateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.BalloondateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.BalloondateColumn) = value
			End Set
		End Property
		Public Function IsBalloondateNull() As Boolean
			Return IsNull(_parent.BalloondateColumn)
		End Function
		Public Sub SetBalloondateNull()
			' After this call IsBalloondateNull returns True and the getter falls back to the
			' helper default.
			Me(_parent.BalloondateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Same DateTime and null rules as Startdate. The Default version read here means an
		''' uncommitted edit is already visible to this getter.
		''' </summary>
		Public Property Recordingdate() As System.DateTime
			Get
				If IsRecordingdateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.RecordingdateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.RecordingdateColumn) = value
			End Set
		End Property
		Public Function IsRecordingdateNull() As Boolean
			Return IsNull(_parent.RecordingdateColumn)
		End Function
		Public Sub SetRecordingdateNull()
			Me(_parent.RecordingdateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Free-text type; this class neither validates it nor maps it to a fixed set.
		''' </summary>
		Public Property Loantype() As System.String
			Get
				If IsLoantypeNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LoantypeColumn), String)
				End If
			End Get
			Set
				Me(_parent.LoantypeColumn) = value
			End Set
		End Property
		Public Function IsLoantypeNull() As Boolean
			Return IsNull(_parent.LoantypeColumn)
		End Function
		Public Sub SetLoantypeNull()
			Me(_parent.LoantypeColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Contact text stored as given; the phone for this contact lives in the separate
		''' Bpocontactphone column.
		''' </summary>
		Public Property Bpocontact() As System.String
			Get
				If IsBpocontactNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.BpocontactColumn), String)
				End If
			End Get
			Set
				Me(_parent.BpocontactColumn) = value
			End Set
		End Property
		Public Function IsBpocontactNull() As Boolean
			Return IsNull(_parent.BpocontactColumn)
		End Function
		Public Sub SetBpocontactNull()
			Me(_parent.BpocontactColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Unlike the other amount columns this one is typed as String. Sorted as text, "90000"
		''' comes after "150000" because '9' is greater than '1', and "150,000" and "150000" are
		''' different values.
		''' </summary>
		Public Property Bpoamount() As System.String
			Get
				If IsBpoamountNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					' Returns the raw text with no numeric parsing, so callers that need a number
					' must convert it and handle strings that do not parse.
					Return CType(Me(_parent.BpoamountColumn), String)
				End If
			End Get
			Set
				Me(_parent.BpoamountColumn) = value
			End Set
		End Property
		Public Function IsBpoamountNull() As Boolean
			Return IsNull(_parent.BpoamountColumn)
		End Function
		Public Sub SetBpoamountNull()
			Me(_parent.BpoamountColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Decimal column with the standard rule: on DBNull the getter returns the helper default
		''' instead of throwing.
		''' </summary>
		Public Property Auctionamount() As System.Decimal
			Get
				If IsAuctionamountNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.AuctionamountColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.AuctionamountColumn) = value
			End Set
		End Property
		Public Function IsAuctionamountNull() As Boolean
			Return IsNull(_parent.AuctionamountColumn)
		End Function
		Public Sub SetAuctionamountNull()
			Me(_parent.AuctionamountColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' DateTime column; reading it on a deleted row throws, just like the other getters,
		''' because the Default version no longer exists.
		''' </summary>
		Public Property Auctiondate() As System.DateTime
			Get
				If IsAuctiondateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.AuctiondateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.AuctiondateColumn) = value
			End Set
		End Property
		Public Function IsAuctiondateNull() As Boolean
			Return IsNull(_parent.AuctiondateColumn)
		End Function
		Public Sub SetAuctiondateNull()
			Me(_parent.AuctiondateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text column. It is not linked to Auctionwinningamount, so either may be null while the
		''' other is set.
		''' </summary>
		Public Property Auctionwinnername() As System.String
			Get
				If IsAuctionwinnernameNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AuctionwinnernameColumn), String)
				End If
			End Get
			Set
				Me(_parent.AuctionwinnernameColumn) = value
			End Set
		End Property
		Public Function IsAuctionwinnernameNull() As Boolean
			Return IsNull(_parent.AuctionwinnernameColumn)
		End Function
		Public Sub SetAuctionwinnernameNull()
			Me(_parent.AuctionwinnernameColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Stored independently of Auctionamount. Nothing here compares the two or requires the
		''' winning figure to be at least the auction figure.
		''' </summary>
		Public Property Auctionwinningamount() As System.Decimal
			Get
				If IsAuctionwinningamountNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.AuctionwinningamountColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.AuctionwinningamountColumn) = value
			End Set
		End Property
		Public Function IsAuctionwinningamountNull() As Boolean
			Return IsNull(_parent.AuctionwinningamountColumn)
		End Function
		Public Sub SetAuctionwinningamountNull()
			Me(_parent.AuctionwinningamountColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Stored as text, so a value such as "0042" keeps its leading zeros, which a numeric
		''' column would drop.
		''' </summary>
		Public Property Bookliber() As System.String
			Get
				If IsBookliberNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.BookliberColumn), String)
				End If
			End Get
			Set
				Me(_parent.BookliberColumn) = value
			End Set
		End Property
		Public Function IsBookliberNull() As Boolean
			Return IsNull(_parent.BookliberColumn)
		End Function
		Public Sub SetBookliberNull()
			Me(_parent.BookliberColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text like Bookliber. "7" and "07" are different strings, so lookups on this column must
		''' use the same padding as the stored values.
		''' </summary>
		Public Property Bookpage() As System.String
			Get
				If IsBookpageNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.BookpageColumn), String)
				End If
			End Get
			Set
				Me(_parent.BookpageColumn) = value
			End Set
		End Property
		Public Function IsBookpageNull() As Boolean
			Return IsNull(_parent.BookpageColumn)
		End Function
		Public Sub SetBookpageNull()
			Me(_parent.BookpageColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' DateTime column. The setter does not check it against the other dates on the row.
		''' </summary>
		Public Property Redemptiondate() As System.DateTime
			Get
				If IsRedemptiondateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.RedemptiondateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.RedemptiondateColumn) = value
			End Set
		End Property
		Public Function IsRedemptiondateNull() As Boolean
			Return IsNull(_parent.RedemptiondateColumn)
		End Function
		Public Sub SetRedemptiondateNull()
			Me(_parent.RedemptiondateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Held as a string, so leading zeros and any letters in the number are kept exactly as
		''' entered.
		''' </summary>
		Public Property Loannumber() As System.String
			Get
				If IsLoannumberNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LoannumberColumn), String)
				End If
			End Get
			Set
				Me(_parent.LoannumberColumn) = value
			End Set
		End Property
		Public Function IsLoannumberNull() As Boolean
			Return IsNull(_parent.LoannumberColumn)
		End Function
		Public Sub SetLoannumberNull()
			Me(_parent.LoannumberColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text column; this class gives the value no meaning beyond the stored string.
		''' </summary>
		Public Property Nod() As System.String
			Get
				If IsNodNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.NodColumn), String)
				End If
			End Get
			Set
				Me(_parent.NodColumn) = value
			End Set
		End Property
		Public Function IsNodNull() As Boolean
			Return IsNull(_parent.NodColumn)
		End Function
		Public Sub SetNodNull()
			Me(_parent.NodColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Decimal column. A null cell and a cell holding the helper default read the same through
		''' the getter, so use IsArrearsamountNull to tell them apart.
		''' </summary>
		Public Property Arrearsamount() As System.Decimal
			Get
				If IsArrearsamountNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.ArrearsamountColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.ArrearsamountColumn) = value
			End Set
		End Property
		Public Function IsArrearsamountNull() As Boolean
			Return IsNull(_parent.ArrearsamountColumn)
		End Function
		Public Sub SetArrearsamountNull()
			Me(_parent.ArrearsamountColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Plain text, stored and returned unchanged.
		''' </summary>
		Public Property Propertylead() As System.String
			Get
				If IsPropertyleadNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.PropertyleadColumn), String)
				End If
			End Get
			Set
				Me(_parent.PropertyleadColumn) = value
			End Set
		End Property
		Public Function IsPropertyleadNull() As Boolean
			Return IsNull(_parent.PropertyleadColumn)
		End Function
		Public Sub SetPropertyleadNull()
			Me(_parent.PropertyleadColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Stored as a string, so "360" and "30" are both accepted as given. Any count of months or
		''' years must be parsed by the caller; this class never interprets it.
		''' </summary>
		Public Property Loanterm() As System.String
			Get
				If IsLoantermNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LoantermColumn), String)
				End If
			End Get
			Set
				Me(_parent.LoantermColumn) = value
			End Set
		End Property
		Public Function IsLoantermNull() As Boolean
			Return IsNull(_parent.LoantermColumn)
		End Function
		Public Sub SetLoantermNull()
			Me(_parent.LoantermColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text, so case numbers containing letters or separators are stored as entered.
		''' </summary>
		Public Property Attorneycasenumber() As System.String
			Get
				If IsAttorneycasenumberNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneycasenumberColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneycasenumberColumn) = value
			End Set
		End Property
		Public Function IsAttorneycasenumberNull() As Boolean
			Return IsNull(_parent.AttorneycasenumberColumn)
		End Function
		Public Sub SetAttorneycasenumberNull()
			Me(_parent.AttorneycasenumberColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text column with the usual null handling.
		''' </summary>
		Public Property Attorneydivision() As System.String
			Get
				If IsAttorneydivisionNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneydivisionColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneydivisionColumn) = value
			End Set
		End Property
		Public Function IsAttorneydivisionNull() As Boolean
			Return IsNull(_parent.AttorneydivisionColumn)
		End Function
		Public Sub SetAttorneydivisionNull()
			Me(_parent.AttorneydivisionColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Phone text, stored without any format check or normalization. "555-0100" and "5550100"
		''' stay different values.
		''' </summary>
		Public Property Bpocontactphone() As System.String
			Get
				If IsBpocontactphoneNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.BpocontactphoneColumn), String)
				End If
			End Get
			Set
				Me(_parent.BpocontactphoneColumn) = value
			End Set
		End Property
		Public Function IsBpocontactphoneNull() As Boolean
			Return IsNull(_parent.BpocontactphoneColumn)
		End Function
		Public Sub SetBpocontactphoneNull()
			Me(_parent.BpocontactphoneColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text for the attorney contact. It is not tied to Attorneyfirm or to the attorney address
		''' columns.
		''' </summary>
		Public Property Attorneycontact() As System.String
			Get
				If IsAttorneycontactNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneycontactColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneycontactColumn) = value
			End Set
		End Property
		Public Function IsAttorneycontactNull() As Boolean
			Return IsNull(_parent.AttorneycontactColumn)
		End Function
		Public Sub SetAttorneycontactNull()
			Me(_parent.AttorneycontactColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Stored as entered; this class does no address validation.
		''' </summary>
		Public Property Attorneyemail() As System.String
			Get
				If IsAttorneyemailNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneyemailColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneyemailColumn) = value
			End Set
		End Property
		Public Function IsAttorneyemailNull() As Boolean
			Return IsNull(_parent.AttorneyemailColumn)
		End Function
		Public Sub SetAttorneyemailNull()
			Me(_parent.AttorneyemailColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' The four payment address columns (address, city, state, zip) are independent. Clearing
		''' one with its Set...Null sub leaves the others as they were.
		''' </summary>
		Public Property Paymentaddress() As System.String
			Get
				If IsPaymentaddressNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.PaymentaddressColumn), String)
				End If
			End Get
			Set
				Me(_parent.PaymentaddressColumn) = value
			End Set
		End Property
		Public Function IsPaymentaddressNull() As Boolean
			Return IsNull(_parent.PaymentaddressColumn)
		End Function
		Public Sub SetPaymentaddressNull()
			Me(_parent.PaymentaddressColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text; it is not checked against Paymentstate or Paymentzip.
		''' </summary>
		Public Property Paymentcity() As System.String
			Get
				If IsPaymentcityNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.PaymentcityColumn), String)
				End If
			End Get
			Set
				Me(_parent.PaymentcityColumn) = value
			End Set
		End Property
		Public Function IsPaymentcityNull() As Boolean
			Return IsNull(_parent.PaymentcityColumn)
		End Function
		Public Sub SetPaymentcityNull()
			Me(_parent.PaymentcityColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text with no length or code check here beyond any MaxLength the table sets.
		''' </summary>
		Public Property Paymentstate() As System.String
			Get
				If IsPaymentstateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.PaymentstateColumn), String)
				End If
			End Get
			Set
				Me(_parent.PaymentstateColumn) = value
			End Set
		End Property
		Public Function IsPaymentstateNull() As Boolean
			Return IsNull(_parent.PaymentstateColumn)
		End Function
		Public Sub SetPaymentstateNull()
			Me(_parent.PaymentstateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Stored as a string, so leading zeros such as "02134" are kept.
		''' </summary>
		Public Property Paymentzip() As System.String
			Get
				If IsPaymentzipNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.PaymentzipColumn), String)
				End If
			End Get
			Set
				Me(_parent.PaymentzipColumn) = value
			End Set
		End Property
		Public Function IsPaymentzipNull() As Boolean
			Return IsNull(_parent.PaymentzipColumn)
		End Function
		Public Sub SetPaymentzipNull()
			Me(_parent.PaymentzipColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text phone column for the lien itself, separate from the attorney, contact and loss
		''' mitigation phone columns.
		''' </summary>
		Public Property LienPhone() As System.String
			Get
				If IsLienPhoneNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LienPhoneColumn), String)
				End If
			End Get
			Set
				Me(_parent.LienPhoneColumn) = value
			End Set
		End Property
		Public Function IsLienPhoneNull() As Boolean
			Return IsNull(_parent.LienPhoneColumn)
		End Function
		Public Sub SetLienPhoneNull()
			Me(_parent.LienPhoneColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Fax text stored as given, with the same null rule as LienPhone.
		''' </summary>
		Public Property LienFax() As System.String
			Get
				If IsLienFaxNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LienFaxColumn), String)
				End If
			End Get
			Set
				Me(_parent.LienFaxColumn) = value
			End Set
		End Property
		Public Function IsLienFaxNull() As Boolean
			Return IsNull(_parent.LienFaxColumn)
		End Function
		Public Sub SetLienFaxNull()
			Me(_parent.LienFaxColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Firm name text. The attorney address, city, state, zip, phone and fax columns below are
		''' set separately, and nothing keeps them together.
		''' </summary>
		Public Property Attorneyfirm() As System.String
			Get
				If IsAttorneyfirmNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneyfirmColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneyfirmColumn) = value
			End Set
		End Property
		Public Function IsAttorneyfirmNull() As Boolean
			Return IsNull(_parent.AttorneyfirmColumn)
		End Function
		Public Sub SetAttorneyfirmNull()
			Me(_parent.AttorneyfirmColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Street text; it is not split into parts or validated.
		''' </summary>
		Public Property Attorneyaddress() As System.String
			Get
				If IsAttorneyaddressNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneyaddressColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneyaddressColumn) = value
			End Set
		End Property
		Public Function IsAttorneyaddressNull() As Boolean
			Return IsNull(_parent.AttorneyaddressColumn)
		End Function
		Public Sub SetAttorneyaddressNull()
			Me(_parent.AttorneyaddressColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text column, stored unchanged.
		''' </summary>
		Public Property Attorneystate() As System.String
			Get
				If IsAttorneystateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneystateColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneystateColumn) = value
			End Set
		End Property
		Public Function IsAttorneystateNull() As Boolean
			Return IsNull(_parent.AttorneystateColumn)
		End Function
		Public Sub SetAttorneystateNull()
			Me(_parent.AttorneystateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' String zip, so leading zeros are preserved.
		''' </summary>
		Public Property Attorneyzip() As System.String
			Get
				If IsAttorneyzipNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneyzipColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneyzipColumn) = value
			End Set
		End Property
		Public Function IsAttorneyzipNull() As Boolean
			Return IsNull(_parent.AttorneyzipColumn)
		End Function
		Public Sub SetAttorneyzipNull()
			Me(_parent.AttorneyzipColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text column, independent of Attorneystate and Attorneyzip.
		''' </summary>
		Public Property Attorneycity() As System.String
			Get
				If IsAttorneycityNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneycityColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneycityColumn) = value
			End Set
		End Property
		Public Function IsAttorneycityNull() As Boolean
			Return IsNull(_parent.AttorneycityColumn)
		End Function
		Public Sub SetAttorneycityNull()
			Me(_parent.AttorneycityColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Phone text, stored without normalization.
		''' </summary>
		Public Property Attorneyphone() As System.String
			Get
				If IsAttorneyphoneNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneyphoneColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneyphoneColumn) = value
			End Set
		End Property
		Public Function IsAttorneyphoneNull() As Boolean
			Return IsNull(_parent.AttorneyphoneColumn)
		End Function
		Public Sub SetAttorneyphoneNull()
			Me(_parent.AttorneyphoneColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Fax text with the usual null handling.
		''' </summary>
		Public Property Attorneyfax() As System.String
			Get
				If IsAttorneyfaxNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.AttorneyfaxColumn), String)
				End If
			End Get
			Set
				Me(_parent.AttorneyfaxColumn) = value
			End Set
		End Property
		Public Function IsAttorneyfaxNull() As Boolean
			Return IsNull(_parent.AttorneyfaxColumn)
		End Function
		Public Sub SetAttorneyfaxNull()
			Me(_parent.AttorneyfaxColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' DateTime column. When null, the getter returns the DateTime default, so callers
		''' filtering on "collected" should test IsDateshortsalecollectedNull rather than compare
		''' against a date.
		''' </summary>
		Public Property Dateshortsalecollected() As System.DateTime
			Get
				If IsDateshortsalecollectedNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.DateshortsalecollectedColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.DateshortsalecollectedColumn) = value
			End Set
		End Property
		Public Function IsDateshortsalecollectedNull() As Boolean
			Return IsNull(_parent.DateshortsalecollectedColumn)
		End Function
		Public Sub SetDateshortsalecollectedNull()
			Me(_parent.DateshortsalecollectedColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Decimal stored as given. It is not calculated from Payoffamount or from any other column
		''' here.
		''' </summary>
		Public Property Discountamount() As System.Decimal
			Get
				If IsDiscountamountNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.DiscountamountColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.DiscountamountColumn) = value
			End Set
		End Property
		Public Function IsDiscountamountNull() As Boolean
			Return IsNull(_parent.DiscountamountColumn)
		End Function
		Public Sub SetDiscountamountNull()
			Me(_parent.DiscountamountColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Decimal column. A payoff of 98000 with a discount of 8000 is not reduced here; each
		''' column holds only its own value.
		''' </summary>
		Public Property Payoffamount() As System.Decimal
			Get
				If IsPayoffamountNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.PayoffamountColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.PayoffamountColumn) = value
			End Set
		End Property
		Public Function IsPayoffamountNull() As Boolean
			Return IsNull(_parent.PayoffamountColumn)
		End Function
		Public Sub SetPayoffamountNull()
			Me(_parent.PayoffamountColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Free text of any length the column allows.
		''' </summary>
		Public Property Offerdescription() As System.String
			Get
				If IsOfferdescriptionNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.OfferdescriptionColumn), String)
				End If
			End Get
			Set
				Me(_parent.OfferdescriptionColumn) = value
			End Set
		End Property
		Public Function IsOfferdescriptionNull() As Boolean
			Return IsNull(_parent.OfferdescriptionColumn)
		End Function
		Public Sub SetOfferdescriptionNull()
			Me(_parent.OfferdescriptionColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' DateTime column with no ordering check against Acceptancedate or Submitteddate.
		''' </summary>
		Public Property Payoffdate() As System.DateTime
			Get
				If IsPayoffdateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.PayoffdateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.PayoffdateColumn) = value
			End Set
		End Property
		Public Function IsPayoffdateNull() As Boolean
			Return IsNull(_parent.PayoffdateColumn)
		End Function
		Public Sub SetPayoffdateNull()
			Me(_parent.PayoffdateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Stored independently. This class does not check that acceptance falls after submission.
		''' </summary>
		Public Property Acceptancedate() As System.DateTime
			Get
				If IsAcceptancedateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.AcceptancedateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.AcceptancedateColumn) = value
			End Set
		End Property
		Public Function IsAcceptancedateNull() As Boolean
			Return IsNull(_parent.AcceptancedateColumn)
		End Function
		Public Sub SetAcceptancedateNull()
			Me(_parent.AcceptancedateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Despite being paired with Counterdate, this is a Decimal amount. It reads as the Decimal
		''' default when null, like the other amounts.
		''' </summary>
		Public Property Counteroffer() As System.Decimal
			Get
				If IsCounterofferNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(_parent.CounterofferColumn), Decimal)
				End If
			End Get
			Set
				Me(_parent.CounterofferColumn) = value
			End Set
		End Property
		Public Function IsCounterofferNull() As Boolean
			Return IsNull(_parent.CounterofferColumn)
		End Function
		Public Sub SetCounterofferNull()
			Me(_parent.CounterofferColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' DateTime column. It is set and cleared independently of the other offer dates.
		''' </summary>
		Public Property Submitteddate() As System.DateTime
			Get
				If IsSubmitteddateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.SubmitteddateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.SubmitteddateColumn) = value
			End Set
		End Property
		Public Function IsSubmitteddateNull() As Boolean
			Return IsNull(_parent.SubmitteddateColumn)
		End Function
		Public Sub SetSubmitteddateNull()
			Me(_parent.SubmitteddateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' DateTime column; it can hold a value even when Counteroffer is null, since neither
		''' setter checks the other.
		''' </summary>
		Public Property Counterdate() As System.DateTime
			Get
				If IsCounterdateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(_parent.CounterdateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.CounterdateColumn) = value
			End Set
		End Property
		Public Function IsCounterdateNull() As Boolean
			Return IsNull(_parent.CounterdateColumn)
		End Function
		Public Sub SetCounterdateNull()
			Me(_parent.CounterdateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Stored separately from Lossmitigationfirstname and Lossmitigationlastname. Setting those
		''' does not update this value, and setting this does not split it.
		''' </summary>
		Public Property Lossmitigationfullname() As System.String
			Get
				If IsLossmitigationfullnameNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationfullnameColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationfullnameColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationfullnameNull() As Boolean
			Return IsNull(_parent.LossmitigationfullnameColumn)
		End Function
		Public Sub SetLossmitigationfullnameNull()
			Me(_parent.LossmitigationfullnameColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text address for the loss mitigation contact, with the standard null handling.
		''' </summary>
		Public Property Lossmitigationaddress() As System.String
			Get
				If IsLossmitigationaddressNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationaddressColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationaddressColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationaddressNull() As Boolean
			Return IsNull(_parent.LossmitigationaddressColumn)
		End Function
		Public Sub SetLossmitigationaddressNull()
			Me(_parent.LossmitigationaddressColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text column, independent of the state and zip that follow.
		''' </summary>
		Public Property Lossmitigationcity() As System.String
			Get
				If IsLossmitigationcityNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationcityColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationcityColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationcityNull() As Boolean
			Return IsNull(_parent.LossmitigationcityColumn)
		End Function
		Public Sub SetLossmitigationcityNull()
			Me(_parent.LossmitigationcityColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text column, stored unchanged.
		''' </summary>
		Public Property Lossmitigationstate() As System.String
			Get
				If IsLossmitigationstateNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationstateColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationstateColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationstateNull() As Boolean
			Return IsNull(_parent.LossmitigationstateColumn)
		End Function
		Public Sub SetLossmitigationstateNull()
			Me(_parent.LossmitigationstateColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' String zip, so leading zeros are kept.
		''' </summary>
		Public Property Lossmitigationzip() As System.String
			Get
				If IsLossmitigationzipNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationzipColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationzipColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationzipNull() As Boolean
			Return IsNull(_parent.LossmitigationzipColumn)
		End Function
		Public Sub SetLossmitigationzipNull()
			Me(_parent.LossmitigationzipColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Text column. It has no counterpart among the payment or attorney address columns.
		''' </summary>
		Public Property Lossmitigationcounty() As System.String
			Get
				If IsLossmitigationcountyNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationcountyColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationcountyColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationcountyNull() As Boolean
			Return IsNull(_parent.LossmitigationcountyColumn)
		End Function
		Public Sub SetLossmitigationcountyNull()
			Me(_parent.LossmitigationcountyColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Phone text; the fax and mobile numbers have their own columns below.
		''' </summary>
		Public Property Lossmitigationphone() As System.String
			Get
				If IsLossmitigationphoneNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationphoneColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationphoneColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationphoneNull() As Boolean
			Return IsNull(_parent.LossmitigationphoneColumn)
		End Function
		Public Sub SetLossmitigationphoneNull()
			Me(_parent.LossmitigationphoneColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Fax text, stored as entered.
		''' </summary>
		Public Property Lossmitigationfax() As System.String
			Get
				If IsLossmitigationfaxNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationfaxColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationfaxColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationfaxNull() As Boolean
			Return IsNull(_parent.LossmitigationfaxColumn)
		End Function
		Public Sub SetLossmitigationfaxNull()
			Me(_parent.LossmitigationfaxColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Mobile number text, stored as entered without format checks.
		''' </summary>
		Public Property Lossmitigationmobile() As System.String
			Get
				If IsLossmitigationmobileNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationmobileColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationmobileColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationmobileNull() As Boolean
			Return IsNull(_parent.LossmitigationmobileColumn)
		End Function
		Public Sub SetLossmitigationmobileNull()
			Me(_parent.LossmitigationmobileColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Email text; no address validation is done here.
		''' </summary>
		Public Property Lossmitigationemail() As System.String
			Get
				If IsLossmitigationemailNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationemailColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationemailColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationemailNull() As Boolean
			Return IsNull(_parent.LossmitigationemailColumn)
		End Function
		Public Sub SetLossmitigationemailNull()
			Me(_parent.LossmitigationemailColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' First name only. Changing it leaves Lossmitigationfullname untouched.
		''' </summary>
		Public Property Lossmitigationfirstname() As System.String
			Get
				If IsLossmitigationfirstnameNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationfirstnameColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationfirstnameColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationfirstnameNull() As Boolean
			Return IsNull(_parent.LossmitigationfirstnameColumn)
		End Function
		Public Sub SetLossmitigationfirstnameNull()
			Me(_parent.LossmitigationfirstnameColumn) = System.Convert.DBNull
		End Sub	
			
		''' <summary>
		''' Last name only. As with the first name, the full name column is not kept in step with
		''' it.
		''' </summary>
		Public Property Lossmitigationlastname() As System.String
			Get
				If IsLossmitigationlastnameNull Then
					Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(_parent.LossmitigationlastnameColumn), String)
				End If
			End Get
			Set
				Me(_parent.LossmitigationlastnameColumn) = value
			End Set
		End Property
		Public Function IsLossmitigationlastnameNull() As Boolean
			Return IsNull(_parent.LossmitigationlastnameColumn)
		End Function
		Public Sub SetLossmitigationlastnameNull()
			' Like every Set...Null sub here, this stores DBNull through the indexer, so column
			' events fire and a column that disallows nulls throws.
			Me(_parent.LossmitigationlastnameColumn) = System.Convert.DBNull
		End Sub	
			
		#End Region

	End Class
End Namespace
