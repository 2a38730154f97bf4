' Gives typed access to one row of a BuyerCriteriaTypedList, pairing each column's property with
' an IsXNull test and a SetXNull writer. Every property reads and writes through the DataColumn
' objects held by the owning table, reached through the _parent reference captured at
' construction. Getters check for DBNull before casting and return the default from
' HelperClasses.TypeDefaultValue instead, so a null cell causes no cast error but also looks like
' a stored value. Callers who need to know whether a value is missing call IsXNull first. They
' clear a cell with SetXNull, because a Decimal setter turns Nothing into zero.
Namespace TypedListClasses

	''' <summary>Represents strongly named DataRow class.</summary>
	Public Class BuyerCriteriaRow
		Inherits System.Data.DataRow

		''' <summary>
		''' The owning table, cast to its typed class, so each accessor reaches its column object
		''' directly instead of looking the column up by name on every access; it is assigned once
		''' in the constructor and never changed afterwards.
		''' </summary>
		Private _parent As BuyerCriteriaTypedList

		''' <summary>
		''' Protected Friend limits direct construction to this assembly and derived classes; rows
		''' are obtained from the table, which supplies the DataRowBuilder that ties the row to it.
		''' </summary>
		Protected Friend Sub New(ByVal rowBuilder As System.Data.DataRowBuilder)
			MyBase.New(rowBuilder)
			' CType throws InvalidCastException if the row's table is not a
			' BuyerCriteriaTypedList, so this row class only works inside that table type and
			' every accessor below can rely on _parent being set.
			Me._parent = CType(Me.Table, BuyerCriteriaTypedList)
		End Sub

		''' <summary>
		''' String column; every other String property below follows this same get, set, IsNull and
		''' SetNull pattern against its own column.
		''' </summary>
		Public Property Propertyid() As String
			Get
				' Checked before the cast because CType of DBNull.Value to String throws
				' InvalidCastException; testing first turns a null cell into a default value
				' instead of an error.
				If Me.IsPropertyidNull Then
					' The result is whatever default HelperClasses.TypeDefaultValue supplies for
					' String, so a caller cannot tell a null cell from one holding that same value
					' without calling IsPropertyidNull.
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					' The indexer reads the row's current version; on a deleted row DataRow throws
					' DeletedRowInaccessibleException before the cast runs.
					Return CType(Me(Me._parent.PropertyidColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				' Writing through the indexer raises the table's ColumnChanging and ColumnChanged
				' events and can throw if the column is read-only or the value breaks a constraint
				' such as a unique key.
				Me(Me._parent.PropertyidColumn) = value
			End Set
		End Property

		''' <summary>
		''' Returns True only for DBNull; this is the reliable way to detect a missing value, since
		''' the getter hides it behind a default.
		''' </summary>
		Public Function IsPropertyidNull() As Boolean
			Return Me.IsNull(Me._parent.PropertyidColumn)
		End Function

		Public Sub SetPropertyidNull()
			' DBNull.Value is the marker DataRow uses for an absent value; if the column disallows
			' nulls, DataRow throws NoNullAllowedException here.
			Me(Me._parent.PropertyidColumn) = System.Convert.DBNull
		End Sub

		Public Property Address() As String
			Get
				If Me.IsAddressNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.AddressColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.AddressColumn) = value
			End Set
		End Property

		Public Function IsAddressNull() As Boolean
			Return Me.IsNull(Me._parent.AddressColumn)
		End Function

		Public Sub SetAddressNull()
			Me(Me._parent.AddressColumn) = System.Convert.DBNull
		End Sub

		Public Property City() As String
			Get
				If Me.IsCityNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.CityColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.CityColumn) = value
			End Set
		End Property

		Public Function IsCityNull() As Boolean
			Return Me.IsNull(Me._parent.CityColumn)
		End Function

		Public Sub SetCityNull()
			Me(Me._parent.CityColumn) = System.Convert.DBNull
		End Sub

		Public Property State() As String
			Get
				If Me.IsStateNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.StateColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.StateColumn) = value
			End Set
		End Property

		Public Function IsStateNull() As Boolean
			Return Me.IsNull(Me._parent.StateColumn)
		End Function

		Public Sub SetStateNull()
			Me(Me._parent.StateColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Zip is a String, so leading zeros such as those in "02134" survive, which a numeric
		''' column would drop.
		''' </summary>
		Public Property Zip() As String
			Get
				If Me.IsZipNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.ZipColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.ZipColumn) = value
			End Set
		End Property

		Public Function IsZipNull() As Boolean
			Return Me.IsNull(Me._parent.ZipColumn)
		End Function

		Public Sub SetZipNull()
			Me(Me._parent.ZipColumn) = System.Convert.DBNull
		End Sub

		Public Property County() As String
			Get
				If Me.IsCountyNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.CountyColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.CountyColumn) = value
			End Set
		End Property

		Public Function IsCountyNull() As Boolean
			Return Me.IsNull(Me._parent.CountyColumn)
		End Function

		Public Sub SetCountyNull()
			Me(Me._parent.CountyColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' First Decimal column; the Decimal properties follow the same pattern as the String ones,
		''' with the default taken for GetType(Decimal).
		''' </summary>
		Public Property Beds() As Decimal
			Get
				' Example: a stored 3 makes IsBedsNull False and the getter return 3D; a DBNull
				' cell makes it True and the getter return the Decimal default instead.
				If Me.IsBedsNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(Me._parent.BedsColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				' Decimal is a value type, so Beds = Nothing passes 0D and stores 0 rather than
				' DBNull; use SetBedsNull to clear the cell.
				Me(Me._parent.BedsColumn) = value
			End Set
		End Property

		Public Function IsBedsNull() As Boolean
			Return Me.IsNull(Me._parent.BedsColumn)
		End Function

		Public Sub SetBedsNull()
			Me(Me._parent.BedsColumn) = System.Convert.DBNull
		End Sub

		Public Property Baths() As Decimal
			Get
				If Me.IsBathsNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(Me._parent.BathsColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(Me._parent.BathsColumn) = value
			End Set
		End Property

		Public Function IsBathsNull() As Boolean
			Return Me.IsNull(Me._parent.BathsColumn)
		End Function

		Public Sub SetBathsNull()
			Me(Me._parent.BathsColumn) = System.Convert.DBNull
		End Sub

		Public Property Totalrooms() As Decimal
			Get
				If Me.IsTotalroomsNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(Me._parent.TotalroomsColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(Me._parent.TotalroomsColumn) = value
			End Set
		End Property

		Public Function IsTotalroomsNull() As Boolean
			Return Me.IsNull(Me._parent.TotalroomsColumn)
		End Function

		Public Sub SetTotalroomsNull()
			Me(Me._parent.TotalroomsColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Lot size is held as text, so any numeric use needs parsing by the caller.
		''' </summary>
		Public Property Lotsize() As String
			Get
				If Me.IsLotsizeNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.LotsizeColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.LotsizeColumn) = value
			End Set
		End Property

		Public Function IsLotsizeNull() As Boolean
			Return Me.IsNull(Me._parent.LotsizeColumn)
		End Function

		Public Sub SetLotsizeNull()
			Me(Me._parent.LotsizeColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Square feet is Decimal while lot size is text, so only this one can be compared or
		''' summed numerically without parsing.
		''' </summary>
		Public Property Squarefeet() As Decimal
			Get
				If Me.IsSquarefeetNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(Me._parent.SquarefeetColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(Me._parent.SquarefeetColumn) = value
			End Set
		End Property

		Public Function IsSquarefeetNull() As Boolean
			Return Me.IsNull(Me._parent.SquarefeetColumn)
		End Function

		Public Sub SetSquarefeetNull()
			Me(Me._parent.SquarefeetColumn) = System.Convert.DBNull
		End Sub

		Public Property Garage() As String
			Get
				If Me.IsGarageNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.GarageColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.GarageColumn) = value
			End Set
		End Property

		Public Function IsGarageNull() As Boolean
			Return Me.IsNull(Me._parent.GarageColumn)
		End Function

		Public Sub SetGarageNull()
			Me(Me._parent.GarageColumn) = System.Convert.DBNull
		End Sub

		Public Property Foundation() As String
			Get
				If Me.IsFoundationNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.FoundationColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.FoundationColumn) = value
			End Set
		End Property

		Public Function IsFoundationNull() As Boolean
			Return Me.IsNull(Me._parent.FoundationColumn)
		End Function

		Public Sub SetFoundationNull()
			Me(Me._parent.FoundationColumn) = System.Convert.DBNull
		End Sub

		Public Property Heating() As String
			Get
				If Me.IsHeatingNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.HeatingColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.HeatingColumn) = value
			End Set
		End Property

		Public Function IsHeatingNull() As Boolean
			Return Me.IsNull(Me._parent.HeatingColumn)
		End Function

		Public Sub SetHeatingNull()
			Me(Me._parent.HeatingColumn) = System.Convert.DBNull
		End Sub

		Public Property Cooling() As String
			Get
				If Me.IsCoolingNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.CoolingColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.CoolingColumn) = value
			End Set
		End Property

		Public Function IsCoolingNull() As Boolean
			Return Me.IsNull(Me._parent.CoolingColumn)
		End Function

		Public Sub SetCoolingNull()
			Me(Me._parent.CoolingColumn) = System.Convert.DBNull
		End Sub

		Public Property Style() As String
			Get
				If Me.IsStyleNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.StyleColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.StyleColumn) = value
			End Set
		End Property

		Public Function IsStyleNull() As Boolean
			Return Me.IsNull(Me._parent.StyleColumn)
		End Function

		Public Sub SetStyleNull()
			Me(Me._parent.StyleColumn) = System.Convert.DBNull
		End Sub

		Public Property Exterior() As String
			Get
				If Me.IsExteriorNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.ExteriorColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.ExteriorColumn) = value
			End Set
		End Property

		Public Function IsExteriorNull() As Boolean
			Return Me.IsNull(Me._parent.ExteriorColumn)
		End Function

		Public Sub SetExteriorNull()
			Me(Me._parent.ExteriorColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Held as a String, so comparisons are textual: "950" orders after "1200" because the
		''' character 9 follows 1.
		''' </summary>
		Public Property Yearbuilt() As String
			Get
				If Me.IsYearbuiltNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.YearbuiltColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.YearbuiltColumn) = value
			End Set
		End Property

		Public Function IsYearbuiltNull() As Boolean
			Return Me.IsNull(Me._parent.YearbuiltColumn)
		End Function

		Public Sub SetYearbuiltNull()
			Me(Me._parent.YearbuiltColumn) = System.Convert.DBNull
		End Sub

		Public Property Propertytype() As String
			Get
				If Me.IsPropertytypeNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.PropertytypeColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.PropertytypeColumn) = value
			End Set
		End Property

		Public Function IsPropertytypeNull() As Boolean
			Return Me.IsNull(Me._parent.PropertytypeColumn)
		End Function

		Public Sub SetPropertytypeNull()
			Me(Me._parent.PropertytypeColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Insurance, Taxes, Taxassessedvalue and Fmv are all Decimal, so sums of them keep exact
		''' decimal digits, for example 0.1D + 0.2D is exactly 0.3D.
		''' </summary>
		Public Property Insurance() As Decimal
			Get
				If Me.IsInsuranceNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(Me._parent.InsuranceColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(Me._parent.InsuranceColumn) = value
			End Set
		End Property

		Public Function IsInsuranceNull() As Boolean
			Return Me.IsNull(Me._parent.InsuranceColumn)
		End Function

		Public Sub SetInsuranceNull()
			Me(Me._parent.InsuranceColumn) = System.Convert.DBNull
		End Sub

		Public Property Taxes() As Decimal
			Get
				If Me.IsTaxesNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(Me._parent.TaxesColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(Me._parent.TaxesColumn) = value
			End Set
		End Property

		Public Function IsTaxesNull() As Boolean
			Return Me.IsNull(Me._parent.TaxesColumn)
		End Function

		Public Sub SetTaxesNull()
			Me(Me._parent.TaxesColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Tax assessed value and Fmv are separate columns; the row derives neither from the other,
		''' so each must be set on its own.
		''' </summary>
		Public Property Taxassessedvalue() As Decimal
			Get
				If Me.IsTaxassessedvalueNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(Me._parent.TaxassessedvalueColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(Me._parent.TaxassessedvalueColumn) = value
			End Set
		End Property

		Public Function IsTaxassessedvalueNull() As Boolean
			Return Me.IsNull(Me._parent.TaxassessedvalueColumn)
		End Function

		Public Sub SetTaxassessedvalueNull()
			Me(Me._parent.TaxassessedvalueColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Like the other Decimal getters, a null Fmv cell reads as the Decimal default, so code
		''' summing Fmv across rows folds missing values in silently unless it checks IsFmvNull
		''' first.
		''' </summary>
		Public Property Fmv() As Decimal
			Get
				If Me.IsFmvNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(Decimal)), Decimal)
				Else
					Return CType(Me(Me._parent.FmvColumn), Decimal)
				End If
			End Get
			Set(ByVal value As Decimal)
				Me(Me._parent.FmvColumn) = value
			End Set
		End Property

		Public Function IsFmvNull() As Boolean
			Return Me.IsNull(Me._parent.FmvColumn)
		End Function

		Public Sub SetFmvNull()
			Me(Me._parent.FmvColumn) = System.Convert.DBNull
		End Sub

		Public Property Area() As String
			Get
				If Me.IsAreaNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.AreaColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.AreaColumn) = value
			End Set
		End Property

		Public Function IsAreaNull() As Boolean
			Return Me.IsNull(Me._parent.AreaColumn)
		End Function

		Public Sub SetAreaNull()
			Me(Me._parent.AreaColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Buyer, Area and Areaname are plain String columns; the row stores each as given, with no
		''' check that they agree with one another.
		''' </summary>
		Public Property Buyer() As String
			Get
				If Me.IsBuyerNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.BuyerColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.BuyerColumn) = value
			End Set
		End Property

		Public Function IsBuyerNull() As Boolean
			Return Me.IsNull(Me._parent.BuyerColumn)
		End Function

		Public Sub SetBuyerNull()
			Me(Me._parent.BuyerColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Follows the same String pattern; a null Areaname reads as the String default, so test
		''' IsAreanameNull before treating the value as a real name.
		''' </summary>
		Public Property Areaname() As String
			Get
				If Me.IsAreanameNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(Me._parent.AreanameColumn), String)
				End If
			End Get
			Set(ByVal value As String)
				Me(Me._parent.AreanameColumn) = value
			End Set
		End Property

		Public Function IsAreanameNull() As Boolean
			Return Me.IsNull(Me._parent.AreanameColumn)
		End Function

		''' <summary>
		''' As with every SetXNull method, this changes only the row in memory; an Unchanged row
		''' becomes Modified until AcceptChanges is called.
		''' </summary>
		Public Sub SetAreanameNull()
			Me(Me._parent.AreanameColumn) = System.Convert.DBNull
		End Sub

	End Class

End Namespace
