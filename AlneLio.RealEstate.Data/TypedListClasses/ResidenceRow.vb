Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace TypedListClasses
	''' <summary>
	''' Represents a strong typed row of a DataTable.
	''' </summary>
	Public Class ResidenceRow
		Inherits DataRow

#Region "Class Member Declarations"
		Private _parent As ResidenceTypedList
#End Region

		''' <summary>
		''' CTor, initialize the row
		''' </summary>
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' CType throws InvalidCastException when the owning table is not a ResidenceTypedList.
			' Every accessor below reads its column through _parent, so a row of this class needs
			' such a table.
			_parent = CType(Me.Table, ResidenceTypedList)
		End Sub

#Region "Methods"
		''' <summary> Gets / Sets the value of the Column: Residence_Address</summary>
		Public Property ResidenceAddress() As System.String
			Get
				' A null column reads back as TypeDefaultValue's value for String, so through this
				' property a null looks the same as a stored value equal to that default. Call
				' IsResidenceAddressNull when the difference matters; every other String column
				' below works the same way.
				If Me.IsResidenceAddressNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					' The cast runs only after the null check, because converting DBNull to String
					' with CType throws InvalidCastException.
					Return CType(Me(Me._parent.ResidenceAddressColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.ResidenceAddressColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Residence_Address</summary>
		Public Function IsResidenceAddressNull() As Boolean
			Return Me.IsNull(Me._parent.ResidenceAddressColumn)
		End Function
		''' <summary> Write null to Column: Residence_Address</summary>
		Public Sub SetResidenceAddressNull()
			' After DBNull is written, DataRow.IsNull reports the column as null, so
			' IsResidenceAddressNull returns True. The same applies to every Set...Null method
			' below.
			Me(Me._parent.ResidenceAddressColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Residence_City</summary>
		Public Property ResidenceCity() As System.String
			Get
				If Me.IsResidenceCityNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.ResidenceCityColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.ResidenceCityColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Residence_City</summary>
		Public Function IsResidenceCityNull() As Boolean
			Return Me.IsNull(Me._parent.ResidenceCityColumn)
		End Function
		''' <summary> Write null to Column: Residence_City</summary>
		Public Sub SetResidenceCityNull()
			Me(Me._parent.ResidenceCityColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Residence_State</summary>
		Public Property ResidenceState() As System.String
			Get
				If Me.IsResidenceStateNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.ResidenceStateColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.ResidenceStateColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Residence_State</summary>
		Public Function IsResidenceStateNull() As Boolean
			Return Me.IsNull(Me._parent.ResidenceStateColumn)
		End Function
		''' <summary> Write null to Column: Residence_State</summary>
		Public Sub SetResidenceStateNull()
			Me(Me._parent.ResidenceStateColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Residence_Zip</summary>
		Public Property ResidenceZip() As System.String
			Get
				If Me.IsResidenceZipNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.ResidenceZipColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.ResidenceZipColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Residence_Zip</summary>
		Public Function IsResidenceZipNull() As Boolean
			Return Me.IsNull(Me._parent.ResidenceZipColumn)
		End Function
		''' <summary> Write null to Column: Residence_Zip</summary>
		Public Sub SetResidenceZipNull()
			Me(Me._parent.ResidenceZipColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Residence_County</summary>
		Public Property ResidenceCounty() As System.String
			Get
				If Me.IsResidenceCountyNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.ResidenceCountyColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.ResidenceCountyColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Residence_County</summary>
		Public Function IsResidenceCountyNull() As Boolean
			Return Me.IsNull(Me._parent.ResidenceCountyColumn)
		End Function
		''' <summary> Write null to Column: Residence_County</summary>
		Public Sub SetResidenceCountyNull()
			Me(Me._parent.ResidenceCountyColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Contact</summary>
		Public Property Contact() As System.String
			Get
				If Me.IsContactNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.ContactColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.ContactColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Contact</summary>
		Public Function IsContactNull() As Boolean
			Return Me.IsNull(Me._parent.ContactColumn)
		End Function
		''' <summary> Write null to Column: Contact</summary>
		Public Sub SetContactNull()
			Me(Me._parent.ContactColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Landlordname</summary>
		Public Property Landlordname() As System.String
			Get
				If Me.IsLandlordnameNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.LandlordnameColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.LandlordnameColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Landlordname</summary>
		Public Function IsLandlordnameNull() As Boolean
			Return Me.IsNull(Me._parent.LandlordnameColumn)
		End Function
		''' <summary> Write null to Column: Landlordname</summary>
		Public Sub SetLandlordnameNull()
			Me(Me._parent.LandlordnameColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Landlordphone</summary>
		Public Property Landlordphone() As System.String
			Get
				If Me.IsLandlordphoneNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.LandlordphoneColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.LandlordphoneColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Landlordphone</summary>
		Public Function IsLandlordphoneNull() As Boolean
			Return Me.IsNull(Me._parent.LandlordphoneColumn)
		End Function
		''' <summary> Write null to Column: Landlordphone</summary>
		Public Sub SetLandlordphoneNull()
			Me(Me._parent.LandlordphoneColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Landlordfax</summary>
		Public Property Landlordfax() As System.String
			Get
				If Me.IsLandlordfaxNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.LandlordfaxColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.LandlordfaxColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Landlordfax</summary>
		Public Function IsLandlordfaxNull() As Boolean
			Return Me.IsNull(Me._parent.LandlordfaxColumn)
		End Function
		''' <summary> Write null to Column: Landlordfax</summary>
		Public Sub SetLandlordfaxNull()
			Me(Me._parent.LandlordfaxColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Yearslived</summary>
		Public Property Yearslived() As System.Decimal
			Get
				' Decimal cannot hold null, so a null column reads as the Decimal default from
				' TypeDefaultValue. Test IsYearslivedNull before treating the value as a real
				' count of years.
				If Me.IsYearslivedNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(Me._parent.YearslivedColumn), System.Decimal)
				End If
			End Get
			Set(ByVal value As System.Decimal)
				' A Decimal argument is never null, so this setter cannot clear the column. Only
				' SetYearslivedNull does that.
				Me(Me._parent.YearslivedColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Yearslived</summary>
		Public Function IsYearslivedNull() As Boolean
			Return Me.IsNull(Me._parent.YearslivedColumn)
		End Function
		''' <summary> Write null to Column: Yearslived</summary>
		Public Sub SetYearslivedNull()
			Me(Me._parent.YearslivedColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Monthlypayment</summary>
		Public Property Monthlypayment() As System.Decimal
			Get
				' An unknown payment and the default amount read the same through this property.
				' Check IsMonthlypaymentNull before summing or comparing payments.
				If Me.IsMonthlypaymentNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(Me._parent.MonthlypaymentColumn), System.Decimal)
				End If
			End Get
			Set(ByVal value As System.Decimal)
				Me(Me._parent.MonthlypaymentColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Monthlypayment</summary>
		Public Function IsMonthlypaymentNull() As Boolean
			Return Me.IsNull(Me._parent.MonthlypaymentColumn)
		End Function
		''' <summary> Write null to Column: Monthlypayment</summary>
		Public Sub SetMonthlypaymentNull()
			Me(Me._parent.MonthlypaymentColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Landlordcontact</summary>
		Public Property Landlordcontact() As System.String
			Get
				If Me.IsLandlordcontactNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.LandlordcontactColumn), System.String)
				End If
			End Get
			Set(ByVal value As System.String)
				Me(Me._parent.LandlordcontactColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Landlordcontact</summary>
		Public Function IsLandlordcontactNull() As Boolean
			Return Me.IsNull(Me._parent.LandlordcontactColumn)
		End Function
		''' <summary> Write null to Column: Landlordcontact</summary>
		Public Sub SetLandlordcontactNull()
			Me(Me._parent.LandlordcontactColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Beginningdate</summary>
		Public Property Beginningdate() As System.DateTime
			Get
				' An unset start date returns the DateTime default instead of failing. Check
				' IsBeginningdateNull before comparing it with Endingdate.
				If Me.IsBeginningdateNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				Else
					Return CType(Me(Me._parent.BeginningdateColumn), System.DateTime)
				End If
			End Get
			Set(ByVal value As System.DateTime)
				Me(Me._parent.BeginningdateColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Beginningdate</summary>
		Public Function IsBeginningdateNull() As Boolean
			Return Me.IsNull(Me._parent.BeginningdateColumn)
		End Function
		''' <summary> Write null to Column: Beginningdate</summary>
		Public Sub SetBeginningdateNull()
			Me(Me._parent.BeginningdateColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Endingdate</summary>
		Public Property Endingdate() As System.DateTime
			Get
				' A null end date reads back as the same default as a null start date. Both null
				' checks are needed before computing a span from the two properties.
				If Me.IsEndingdateNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				Else
					Return CType(Me(Me._parent.EndingdateColumn), System.DateTime)
				End If
			End Get
			Set(ByVal value As System.DateTime)
				Me(Me._parent.EndingdateColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Endingdate</summary>
		Public Function IsEndingdateNull() As Boolean
			Return Me.IsNull(Me._parent.EndingdateColumn)
		End Function
		''' <summary> Write null to Column: Endingdate</summary>
		Public Sub SetEndingdateNull()
			Me(Me._parent.EndingdateColumn) = System.Convert.DBNull
		End Sub

		''' <summary> Gets / Sets the value of the Column: Rental</summary>
		Public Property Rental() As System.Boolean
			Get
				' Through this property, null and the Boolean default read the same. A missing
				' Rental flag can only be detected with IsRentalNull.
				If Me.IsRentalNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), System.Boolean)
				Else
					Return CType(Me(Me._parent.RentalColumn), System.Boolean)
				End If
			End Get
			Set(ByVal value As System.Boolean)
				' This always writes True or False; only SetRentalNull clears the flag.
				Me(Me._parent.RentalColumn) = value
			End Set
		End Property
		''' <summary> Null check on Column: Rental</summary>
		Public Function IsRentalNull() As Boolean
			Return Me.IsNull(Me._parent.RentalColumn)
		End Function
		''' <summary> Write null to Column: Rental</summary>
		Public Sub SetRentalNull()
			Me(Me._parent.RentalColumn) = System.Convert.DBNull
		End Sub
#End Region

	End Class
End Namespace
