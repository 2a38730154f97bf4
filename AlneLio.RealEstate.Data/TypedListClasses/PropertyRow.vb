Imports System
Imports System.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace TypedListClasses
	''' <summary>
	''' Derived DataRow class for rows in DataTable Property. 
	''' </summary>
	Public Class PropertyRow
		Inherits DataRow
		''' <summary>
		''' This typed table is set once in the constructor. Every accessor reaches its column
		''' objects through it rather than looking columns up by name.
		''' </summary>
		Private _parent As PropertyTypedList

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="rowBuilder">Used during DataTable generation phase of typed datatable </param>
		Protected friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' DirectCast throws InvalidCastException unless the owning table is a
			' PropertyTypedList, so only that table can build this row. Table is readable here
			' because MyBase.New has already attached the row to its table.
			_parent = DirectCast(Table, PropertyTypedList)
		End Sub
		''' <summary>
		''' Gets or sets the value of Field Propertyleadid. 
		''' </summary>
		Public Property Propertyleadid() As String
			Get
				' The null check has to come before the cast. Casting DBNull.Value to String
				' throws InvalidCastException, so a NULL field returns the type default instead.
				' Every getter below follows this same order.
				If IsPropertyleadidNull() Then
					' A NULL field and a stored value equal to this default read the same. Call
					' IsPropertyleadidNull to tell them apart.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.PropertyleadidColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				' Writing through the setter stores whatever value is passed. Use
				' SetPropertyleadidNull to mark the field NULL so that IsPropertyleadidNull
				' reports it.
				Me(_parent.PropertyleadidColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field Propertyleadid is NULL, false otherwise. 
		''' </summary>
		Public Function IsPropertyleadidNull() As Boolean
			Return IsNull(_parent.PropertyleadidColumn)
		End Function
		''' <summary>
		''' Sets the value of Field Propertyleadid to NULL in this DataRow. 
		''' </summary>
		Public Sub SetPropertyleadidNull()
			' DBNull.Value is how a DataRow marks a field NULL, and it is exactly what IsNull
			' tests for.
			Me(_parent.PropertyleadidColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field leadtype. 
		''' </summary>
		Public Property Leadtype() As String
			Get
				If IsLeadtypeNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.LeadtypeColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(_parent.LeadtypeColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field leadtype is NULL, false otherwise. 
		''' </summary>
		Public Function IsLeadtypeNull() As Boolean
			Return IsNull(_parent.LeadtypeColumn)
		End Function
		''' <summary>
		''' Sets the value of Field leadtype to NULL in this DataRow. 
		''' </summary>
		Public Sub SetLeadtypeNull()
			Me(_parent.LeadtypeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field status. 
		''' </summary>
		Public Property Status() As String
			Get
				If IsStatusNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StatusColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(_parent.StatusColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field status is NULL, false otherwise. 
		''' </summary>
		Public Function IsStatusNull() As Boolean
			Return IsNull(_parent.StatusColumn)
		End Function
		''' <summary>
		''' Sets the value of Field status to NULL in this DataRow. 
		''' </summary>
		Public Sub SetStatusNull()
			Me(_parent.StatusColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field priority. 
		''' </summary>
		Public Property Priority() As String
			Get
				If IsPriorityNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.PriorityColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(_parent.PriorityColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field priority is NULL, false otherwise. 
		''' </summary>
		Public Function IsPriorityNull() As Boolean
			Return IsNull(_parent.PriorityColumn)
		End Function
		''' <summary>
		''' Sets the value of Field priority to NULL in this DataRow. 
		''' </summary>
		Public Sub SetPriorityNull()
			Me(_parent.PriorityColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field purchasedate. 
		''' </summary>
		Public Property Purchasedate() As Date
			Get
				If IsPurchasedateNull() Then
					' For the Date, Decimal and Integer fields the getter can never return
					' Nothing, so IsPurchasedateNull is the only way to see that a purchase date
					' is missing.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Date)), Date)
				Else
					' Because CType converts, a stored value of another convertible type still
					' reads as a Date. A value that cannot be converted throws
					' InvalidCastException.
					Return CType(Me(_parent.PurchasedateColumn), Date)
				End If
			End Get
			Set(ByVal value As Date)
				' A Date parameter cannot carry NULL, so SetPurchasedateNull is the only way to
				' clear this field.
				Me(_parent.PurchasedateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field purchasedate is NULL, false otherwise. 
		''' </summary>
		Public Function IsPurchasedateNull() As Boolean
			Return IsNull(_parent.PurchasedateColumn)
		End Function
		''' <summary>
		''' Sets the value of Field purchasedate to NULL in this DataRow. 
		''' </summary>
		Public Sub SetPurchasedateNull()
			Me(_parent.PurchasedateColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field vacant. 
		''' </summary>
		Public Property Vacant() As String
			Get
				If IsVacantNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.VacantColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(_parent.VacantColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field vacant is NULL, false otherwise. 
		''' </summary>
		Public Function IsVacantNull() As Boolean
			Return IsNull(_parent.VacantColumn)
		End Function
		''' <summary>
		''' Sets the value of Field vacant to NULL in this DataRow. 
		''' </summary>
		Public Sub SetVacantNull()
			Me(_parent.VacantColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field askingprice. 
		''' </summary>
		Public Property Askingprice() As Decimal
			Get
				If IsAskingpriceNull() Then
					' A NULL asking price reads as the Decimal default. Without IsAskingpriceNull
					' it looks the same as a stored price equal to that default, so totals over
					' rows can silently count missing prices.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(_parent.AskingpriceColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(_parent.AskingpriceColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field askingprice is NULL, false otherwise. 
		''' </summary>
		Public Function IsAskingpriceNull() As Boolean
			Return IsNull(_parent.AskingpriceColumn)
		End Function
		''' <summary>
		''' Sets the value of Field askingprice to NULL in this DataRow. 
		''' </summary>
		Public Sub SetAskingpriceNull()
			Me(_parent.AskingpriceColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field equity. 
		''' </summary>
		Public Property Equity() As Decimal
			Get
				If IsEquityNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(_parent.EquityColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(_parent.EquityColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field equity is NULL, false otherwise. 
		''' </summary>
		Public Function IsEquityNull() As Boolean
			Return IsNull(_parent.EquityColumn)
		End Function
		''' <summary>
		''' Sets the value of Field equity to NULL in this DataRow. 
		''' </summary>
		Public Sub SetEquityNull()
			Me(_parent.EquityColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field shortsalefmv. 
		''' </summary>
		Public Property Shortsalefmv() As Decimal
			Get
				If IsShortsalefmvNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(_parent.ShortsalefmvColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(_parent.ShortsalefmvColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field shortsalefmv is NULL, false otherwise. 
		''' </summary>
		Public Function IsShortsalefmvNull() As Boolean
			Return IsNull(_parent.ShortsalefmvColumn)
		End Function
		''' <summary>
		''' Sets the value of Field shortsalefmv to NULL in this DataRow. 
		''' </summary>
		Public Sub SetShortsalefmvNull()
			Me(_parent.ShortsalefmvColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field lockboxcode. 
		''' </summary>
		Public Property Lockboxcode() As String
			Get
				If IsLockboxcodeNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.LockboxcodeColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(_parent.LockboxcodeColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field lockboxcode is NULL, false otherwise. 
		''' </summary>
		Public Function IsLockboxcodeNull() As Boolean
			Return IsNull(_parent.LockboxcodeColumn)
		End Function
		''' <summary>
		''' Sets the value of Field lockboxcode to NULL in this DataRow. 
		''' </summary>
		Public Sub SetLockboxcodeNull()
			Me(_parent.LockboxcodeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field casenumber. 
		''' </summary>
		Public Property Casenumber() As String
			Get
				If IsCasenumberNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.CasenumberColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(_parent.CasenumberColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field casenumber is NULL, false otherwise. 
		''' </summary>
		Public Function IsCasenumberNull() As Boolean
			Return IsNull(_parent.CasenumberColumn)
		End Function
		''' <summary>
		''' Sets the value of Field casenumber to NULL in this DataRow. 
		''' </summary>
		Public Sub SetCasenumberNull()
			Me(_parent.CasenumberColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field windowquantity. 
		''' </summary>
		Public Property Windowquantity() As Integer
			Get
				If IsWindowquantityNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Integer)), Integer)
				Else
					' CType on an Object converts rather than only unboxing. A stored value
					' outside Integer's range, such as a 64-bit 3000000000, throws
					' OverflowException.
					Return CType(Me(_parent.WindowquantityColumn), Integer)
				End If
			End Get
			Set(ByVal value As Integer)
				Me(_parent.WindowquantityColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field windowquantity is NULL, false otherwise. 
		''' </summary>
		Public Function IsWindowquantityNull() As Boolean
			Return IsNull(_parent.WindowquantityColumn)
		End Function
		''' <summary>
		''' Sets the value of Field windowquantity to NULL in this DataRow. 
		''' </summary>
		Public Sub SetWindowquantityNull()
			Me(_parent.WindowquantityColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field doorquantity. 
		''' </summary>
		Public Property Doorquantity() As Integer
			Get
				If IsDoorquantityNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Integer)), Integer)
				Else
					Return CType(Me(_parent.DoorquantityColumn), Integer)
				End If
			End Get
			Set(ByVal value As Integer)
				Me(_parent.DoorquantityColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field doorquantity is NULL, false otherwise. 
		''' </summary>
		Public Function IsDoorquantityNull() As Boolean
			Return IsNull(_parent.DoorquantityColumn)
		End Function
		''' <summary>
		''' Sets the value of Field doorquantity to NULL in this DataRow. 
		''' </summary>
		Public Sub SetDoorquantityNull()
			Me(_parent.DoorquantityColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field garagedoor_quantity. 
		''' </summary>
		Public Property GaragedoorQuantity() As Integer
			Get
				If IsGaragedoorQuantityNull() Then
					' The same rule holds for the counts: a NULL garage door count reads as the
					' Integer default, just like a stored count equal to it.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Integer)), Integer)
				Else
					Return CType(Me(_parent.GaragedoorQuantityColumn), Integer)
				End If
			End Get
			Set(ByVal value As Integer)
				Me(_parent.GaragedoorQuantityColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field garagedoor_quantity is NULL, false otherwise. 
		''' </summary>
		Public Function IsGaragedoorQuantityNull() As Boolean
			Return IsNull(_parent.GaragedoorQuantityColumn)
		End Function
		''' <summary>
		''' Sets the value of Field garagedoor_quantity to NULL in this DataRow. 
		''' </summary>
		Public Sub SetGaragedoorQuantityNull()
			Me(_parent.GaragedoorQuantityColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Gets or sets the value of Field comparableid. 
		''' </summary>
		Public Property Comparableid() As String
			Get
				If IsComparableidNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.ComparableidColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(_parent.ComparableidColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns true if the Field comparableid is NULL, false otherwise. 
		''' </summary>
		Public Function IsComparableidNull() As Boolean
			Return IsNull(_parent.ComparableidColumn)
		End Function
		''' <summary>
		''' Sets the value of Field comparableid to NULL in this DataRow. 
		''' </summary>
		Public Sub SetComparableidNull()
			Me(_parent.ComparableidColumn) = System.Convert.DBNull
		End Sub
	End Class
End Namespace
