Imports System
Imports System.Data

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace TypedListClasses

    ''' <summary>Strongly Typed DataRow of the typed datatable 'BuyerTypedList'. </summary>
	Public Class BuyerRow
		Inherits DataRow

		''' <summary>
		''' The owning table is cached here. Every accessor reads its column objects through it, so
		''' Me.Table is not cast on each call.
		''' </summary>
		Private _parent As BuyerTypedList

		''' <summary>CTor</summary>
		''' <param name="rowBuilder">Row builder object to use when building this row</param>
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' Only a BuyerTypedList can own this row. If another table builds it, this cast throws
			' InvalidCastException and the row is never constructed.
			_parent = CType(Me.Table, BuyerTypedList)
		End Sub
		''' <summary>
		''' A NULL field reads as the TypeDefaultValue default for Decimal instead of throwing. A
		''' stored default and a NULL therefore look the same here; call IsPricerangeNull to tell
		''' them apart.
		''' </summary>
		Public Property Pricerange As System.Decimal
			Get
				' This check has to come before the cast below, because casting DBNull to Decimal
				' throws InvalidCastException.
				If IsPricerangeNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.PricerangeColumn), System.Decimal)
				End If
			End Get
			Set
				' A Decimal cannot carry NULL, so this setter always stores a value. Use
				' SetPricerangeNull to clear the field.
				Me(_parent.PricerangeColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Pricerange is NULL for the current row</summary>
		Public Function IsPricerangeNull() As Boolean
			Return Me.IsNull(_parent.PricerangeColumn)
		End Function

		''' <summary>Sets the field Pricerange to NULL for the current row</summary>
		Public Sub SetPricerangeNull()
			' After this, IsPricerangeNull returns True and the getter falls back to the default
			' again.
			Me(_parent.PricerangeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' This uses the same NULL rule as Pricerange: a NULL down payment reads as the Decimal
		''' default.
		''' </summary>
		Public Property Downpayment As System.Decimal
			Get
				If IsDownpaymentNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.DownpaymentColumn), System.Decimal)
				End If
			End Get
			Set
				Me(_parent.DownpaymentColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Downpayment is NULL for the current row</summary>
		Public Function IsDownpaymentNull() As Boolean
			Return Me.IsNull(_parent.DownpaymentColumn)
		End Function

		''' <summary>Sets the field Downpayment to NULL for the current row</summary>
		Public Sub SetDownpaymentNull()
			Me(_parent.DownpaymentColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' String fields follow the same rule. When the field is NULL, the getter returns whatever
		''' TypeDefaultValue supplies for String.
		''' </summary>
		Public Property Socialsecurity As System.String
			Get
				If IsSocialsecurityNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.SocialsecurityColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.SocialsecurityColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Socialsecurity is NULL for the current row</summary>
		Public Function IsSocialsecurityNull() As Boolean
			Return Me.IsNull(_parent.SocialsecurityColumn)
		End Function

		''' <summary>Sets the field Socialsecurity to NULL for the current row</summary>
		Public Sub SetSocialsecurityNull()
			Me(_parent.SocialsecurityColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' The credit score is held as text, so sorting or comparing it in DataTable expressions
		''' goes character by character. For example, "85" sorts after "700".
		''' </summary>
		Public Property Creditscore As System.String
			Get
				If IsCreditscoreNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.CreditscoreColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.CreditscoreColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Creditscore is NULL for the current row</summary>
		Public Function IsCreditscoreNull() As Boolean
			Return Me.IsNull(_parent.CreditscoreColumn)
		End Function

		''' <summary>Sets the field Creditscore to NULL for the current row</summary>
		Public Sub SetCreditscoreNull()
			Me(_parent.CreditscoreColumn) = System.Convert.DBNull
		End Sub
		Public Property Fundingtype As System.String
			Get
				If IsFundingtypeNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.FundingtypeColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.FundingtypeColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Fundingtype is NULL for the current row</summary>
		Public Function IsFundingtypeNull() As Boolean
			Return Me.IsNull(_parent.FundingtypeColumn)
		End Function

		''' <summary>Sets the field Fundingtype to NULL for the current row</summary>
		Public Sub SetFundingtypeNull()
			Me(_parent.FundingtypeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Monthly income and monthly payment are independent Decimal fields. This row does not
		''' relate them, and either can be NULL alone.
		''' </summary>
		Public Property Monthlyincome As System.Decimal
			Get
				If IsMonthlyincomeNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.MonthlyincomeColumn), System.Decimal)
				End If
			End Get
			Set
				Me(_parent.MonthlyincomeColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Monthlyincome is NULL for the current row</summary>
		Public Function IsMonthlyincomeNull() As Boolean
			Return Me.IsNull(_parent.MonthlyincomeColumn)
		End Function

		''' <summary>Sets the field Monthlyincome to NULL for the current row</summary>
		Public Sub SetMonthlyincomeNull()
			Me(_parent.MonthlyincomeColumn) = System.Convert.DBNull
		End Sub
		Public Property Monthlypayment As System.Decimal
			Get
				If IsMonthlypaymentNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.MonthlypaymentColumn), System.Decimal)
				End If
			End Get
			Set
				Me(_parent.MonthlypaymentColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Monthlypayment is NULL for the current row</summary>
		Public Function IsMonthlypaymentNull() As Boolean
			Return Me.IsNull(_parent.MonthlypaymentColumn)
		End Function

		''' <summary>Sets the field Monthlypayment to NULL for the current row</summary>
		Public Sub SetMonthlypaymentNull()
			Me(_parent.MonthlypaymentColumn) = System.Convert.DBNull
		End Sub
		Public Property Incometype As System.String
			Get
				If IsIncometypeNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.IncometypeColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.IncometypeColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Incometype is NULL for the current row</summary>
		Public Function IsIncometypeNull() As Boolean
			Return Me.IsNull(_parent.IncometypeColumn)
		End Function

		''' <summary>Sets the field Incometype to NULL for the current row</summary>
		Public Sub SetIncometypeNull()
			Me(_parent.IncometypeColumn) = System.Convert.DBNull
		End Sub
		Public Property BuyerLeadtype As System.String
			Get
				If IsBuyerLeadtypeNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.BuyerLeadtypeColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.BuyerLeadtypeColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field BuyerLeadtype is NULL for the current row</summary>
		Public Function IsBuyerLeadtypeNull() As Boolean
			Return Me.IsNull(_parent.BuyerLeadtypeColumn)
		End Function

		''' <summary>Sets the field BuyerLeadtype to NULL for the current row</summary>
		Public Sub SetBuyerLeadtypeNull()
			Me(_parent.BuyerLeadtypeColumn) = System.Convert.DBNull
		End Sub
		Public Property Companyname As System.String
			Get
				If IsCompanynameNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.CompanynameColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.CompanynameColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Companyname is NULL for the current row</summary>
		Public Function IsCompanynameNull() As Boolean
			Return Me.IsNull(_parent.CompanynameColumn)
		End Function

		''' <summary>Sets the field Companyname to NULL for the current row</summary>
		Public Sub SetCompanynameNull()
			Me(_parent.CompanynameColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' As with the other Decimal fields, a NULL here cannot be told from a stored default
		''' without IsMincashflowNull.
		''' </summary>
		Public Property Mincashflow As System.Decimal
			Get
				If IsMincashflowNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.MincashflowColumn), System.Decimal)
				End If
			End Get
			Set
				Me(_parent.MincashflowColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Mincashflow is NULL for the current row</summary>
		Public Function IsMincashflowNull() As Boolean
			Return Me.IsNull(_parent.MincashflowColumn)
		End Function

		''' <summary>Sets the field Mincashflow to NULL for the current row</summary>
		Public Sub SetMincashflowNull()
			Me(_parent.MincashflowColumn) = System.Convert.DBNull
		End Sub
		Public Property Propertyamount As System.Decimal
			Get
				If IsPropertyamountNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.PropertyamountColumn), System.Decimal)
				End If
			End Get
			Set
				Me(_parent.PropertyamountColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Propertyamount is NULL for the current row</summary>
		Public Function IsPropertyamountNull() As Boolean
			Return Me.IsNull(_parent.PropertyamountColumn)
		End Function

		''' <summary>Sets the field Propertyamount to NULL for the current row</summary>
		Public Sub SetPropertyamountNull()
			Me(_parent.PropertyamountColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' A NULL move-in date reads as the DateTime default, which is indistinguishable from a
		''' stored value equal to that default. Check IsMoveindateNull before treating the date as
		''' real.
		''' </summary>
		Public Property Moveindate As System.DateTime
			Get
				If IsMoveindateNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				Else
					Return CType(Me(_parent.MoveindateColumn), System.DateTime)
				End If
			End Get
			Set
				Me(_parent.MoveindateColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Moveindate is NULL for the current row</summary>
		Public Function IsMoveindateNull() As Boolean
			Return Me.IsNull(_parent.MoveindateColumn)
		End Function

		''' <summary>Sets the field Moveindate to NULL for the current row</summary>
		Public Sub SetMoveindateNull()
			Me(_parent.MoveindateColumn) = System.Convert.DBNull
		End Sub
		Public Property Worktype As System.String
			Get
				If IsWorktypeNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.WorktypeColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.WorktypeColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Worktype is NULL for the current row</summary>
		Public Function IsWorktypeNull() As Boolean
			Return Me.IsNull(_parent.WorktypeColumn)
		End Function

		''' <summary>Sets the field Worktype to NULL for the current row</summary>
		Public Sub SetWorktypeNull()
			Me(_parent.WorktypeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' A lead with no stated minimum profit reads as the Decimal default. Check
		''' IsMinimumprofitNull before using the value in any profit comparison.
		''' </summary>
		Public Property Minimumprofit As System.Decimal
			Get
				If IsMinimumprofitNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.MinimumprofitColumn), System.Decimal)
				End If
			End Get
			Set
				Me(_parent.MinimumprofitColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Minimumprofit is NULL for the current row</summary>
		Public Function IsMinimumprofitNull() As Boolean
			Return Me.IsNull(_parent.MinimumprofitColumn)
		End Function

		''' <summary>Sets the field Minimumprofit to NULL for the current row</summary>
		Public Sub SetMinimumprofitNull()
			Me(_parent.MinimumprofitColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' The identifier is a String, and like every other field here it can be set to NULL
		''' through SetBuyeridNull.
		''' </summary>
		Public Property Buyerid As System.String
			Get
				If IsBuyeridNull = True Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.BuyeridColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.BuyeridColumn) = value
			End Set
		End Property

		''' <summary>Determines whether field Buyerid is NULL for the current row</summary>
		Public Function IsBuyeridNull() As Boolean
			Return Me.IsNull(_parent.BuyeridColumn)
		End Function

		''' <summary>Sets the field Buyerid to NULL for the current row</summary>
		Public Sub SetBuyeridNull()
			Me(_parent.BuyeridColumn) = System.Convert.DBNull
		End Sub
	End Class

End Namespace
