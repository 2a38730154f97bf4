' Wraps one record of a lenders typed list as a strongly typed DataRow, so callers read and write
' lender columns through named properties instead of column indexes. The constructor caches the
' owning LendersTypedList, and every accessor then resolves its DataColumn through that cached
' table. Each column gets three members: a property whose getter returns a type default when the
' cell holds DBNull, an Is...Null test, and a Set...Null that stores DBNull. Because the getter
' hides missing values behind a default, callers test Is...Null first when a stored value equal to
' the default must be told apart from a missing one.
Imports System
Imports System.Text
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data
Imports FirebirdSql.Data.FirebirdClient

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
 
Namespace TypedListClasses
	''' <summary>
	''' The DataTable creates rows through the DataRowBuilder constructor, not callers, so the
	''' owning table must be a LendersTypedList for the column lookups below to work.
	''' </summary>
	Public Class LendersRow
		Inherits DataRow
		
		''' <summary>
		''' Typed reference to the owning table; every member here reads its DataColumn (for example
		''' FundingtimeColumn) from it, so it must be set before any accessor runs.
		''' </summary>
		Private _parent as LendersTypedList

		''' <summary>
		''' Protected Friend limits construction to this assembly or subclasses; the table calls
		''' this when it builds a new row, passing the builder that DataRow requires.
		''' </summary>
		Protected Friend Sub New(rowBuilder as DataRowBuilder)
			MyBase.New(rowBuilder)
			' The base constructor must run first because Me.Table is only attached by it; CType
			' on a table of any other type throws InvalidCastException here, so a mismatched row
			' class fails at creation rather than on first property access.
			_parent = CType(Me.Table,LendersTypedList)
		End Sub

		Public Property Fundingtime as String
			Get
				' The null test comes before the cast because CType of DBNull to String would
				' throw; a null cell therefore reads back as the String default supplied by
				' TypeDefaultValue instead of raising an exception.
				if(Me.IsFundingtimeNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					' The cell is looked up by the DataColumn object held on _parent rather than
					' by name, and the stored value is cast with CType, which throws if the cell
					' holds a value that cannot be converted to String.
					return CType(Me(_parent.FundingtimeColumn),String)
				end if
			End Get
			Set
				' The assigned value goes straight into the cell with no validation; to store
				' database null explicitly, use SetFundingtimeNull.
				Me(_parent.FundingtimeColumn) = Value
			End Set
		end property

		
		''' <summary>
		''' Delegates to DataRow.IsNull on the same column the property uses; this is how a caller
		''' tells a real stored value from the default the getter substitutes for a missing one.
		''' </summary>
		Public Function IsFundingtimeNull() as Boolean
			Return IsNull(_parent.FundingtimeColumn)
		End Function

		''' <summary>
		''' System.Convert.DBNull is the DBNull.Value singleton that IsNull checks for, so after
		''' this call IsFundingtimeNull returns True and the getter returns the default.
		''' </summary>
		Public Sub SetFundingtimeNull()
			Me(_parent.FundingtimeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Decimal columns follow the same pattern; the getter cannot return Nothing for a value
		''' type, so a null Maxltv and a stored value equal to the default look identical unless
		''' IsMaxltvNull is checked.
		''' </summary>
		Public Property Maxltv as Decimal
			Get
				if(Me.IsMaxltvNull) then
					' Example: if the Maxltv cell is DBNull, IsMaxltvNull is True and this line
					' returns the Decimal default from TypeDefaultValue; with 80.5 stored, the
					' Else branch returns 80.5 unchanged.
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)),Decimal)
				else
					return CType(Me(_parent.MaxltvColumn),Decimal)
				end if
			End Get
			Set
				' The Decimal is boxed into the cell as given; the row applies no range rules of
				' its own to this column.
				Me(_parent.MaxltvColumn) = Value
			End Set
		end property

		
		Public Function IsMaxltvNull() as Boolean
			Return IsNull(_parent.MaxltvColumn)
		End Function

		''' <summary>
		''' The Maxltv property only accepts a Decimal, so this method is the typed way to put
		''' database null into that column.
		''' </summary>
		Public Sub SetMaxltvNull()
			Me(_parent.MaxltvColumn) = System.Convert.DBNull
		End Sub
		Public Property Fmvdetermination as String
			Get
				if(Me.IsFmvdeterminationNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.FmvdeterminationColumn),String)
				end if
			End Get
			Set
				Me(_parent.FmvdeterminationColumn) = Value
			End Set
		end property

		
		Public Function IsFmvdeterminationNull() as Boolean
			Return IsNull(_parent.FmvdeterminationColumn)
		End Function

		Public Sub SetFmvdeterminationNull()
			Me(_parent.FmvdeterminationColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' String columns such as Propertytypes hold whatever text the caller assigns; the row
		''' itself does no parsing, splitting or trimming of the value.
		''' </summary>
		Public Property Propertytypes as String
			Get
				if(Me.IsPropertytypesNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.PropertytypesColumn),String)
				end if
			End Get
			Set
				Me(_parent.PropertytypesColumn) = Value
			End Set
		end property

		
		Public Function IsPropertytypesNull() as Boolean
			Return IsNull(_parent.PropertytypesColumn)
		End Function

		Public Sub SetPropertytypesNull()
			Me(_parent.PropertytypesColumn) = System.Convert.DBNull
		End Sub
		Public Property Dealtypes as String
			Get
				if(Me.IsDealtypesNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.DealtypesColumn),String)
				end if
			End Get
			Set
				Me(_parent.DealtypesColumn) = Value
			End Set
		end property

		
		Public Function IsDealtypesNull() as Boolean
			Return IsNull(_parent.DealtypesColumn)
		End Function

		Public Sub SetDealtypesNull()
			Me(_parent.DealtypesColumn) = System.Convert.DBNull
		End Sub
		Public Property Loanterm as String
			Get
				if(Me.IsLoantermNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.LoantermColumn),String)
				end if
			End Get
			Set
				Me(_parent.LoantermColumn) = Value
			End Set
		end property

		
		Public Function IsLoantermNull() as Boolean
			Return IsNull(_parent.LoantermColumn)
		End Function

		Public Sub SetLoantermNull()
			Me(_parent.LoantermColumn) = System.Convert.DBNull
		End Sub
		Public Property Lendingarea as String
			Get
				if(Me.IsLendingareaNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.LendingareaColumn),String)
				end if
			End Get
			Set
				Me(_parent.LendingareaColumn) = Value
			End Set
		end property

		
		Public Function IsLendingareaNull() as Boolean
			Return IsNull(_parent.LendingareaColumn)
		End Function

		Public Sub SetLendingareaNull()
			Me(_parent.LendingareaColumn) = System.Convert.DBNull
		End Sub
		Public Property Documentation as String
			Get
				if(Me.IsDocumentationNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.DocumentationColumn),String)
				end if
			End Get
			Set
				Me(_parent.DocumentationColumn) = Value
			End Set
		end property

		
		Public Function IsDocumentationNull() as Boolean
			Return IsNull(_parent.DocumentationColumn)
		End Function

		Public Sub SetDocumentationNull()
			Me(_parent.DocumentationColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Minloanamount and Maxloanamount are separate cells with separate null states; setting
		''' one neither touches nor compares against the other.
		''' </summary>
		Public Property Minloanamount as Decimal
			Get
				if(Me.IsMinloanamountNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)),Decimal)
				else
					return CType(Me(_parent.MinloanamountColumn),Decimal)
				end if
			End Get
			Set
				Me(_parent.MinloanamountColumn) = Value
			End Set
		end property

		
		Public Function IsMinloanamountNull() as Boolean
			Return IsNull(_parent.MinloanamountColumn)
		End Function

		Public Sub SetMinloanamountNull()
			Me(_parent.MinloanamountColumn) = System.Convert.DBNull
		End Sub
		Public Property Maxloanamount as Decimal
			Get
				if(Me.IsMaxloanamountNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)),Decimal)
				else
					return CType(Me(_parent.MaxloanamountColumn),Decimal)
				end if
			End Get
			Set
				Me(_parent.MaxloanamountColumn) = Value
			End Set
		end property

		
		Public Function IsMaxloanamountNull() as Boolean
			Return IsNull(_parent.MaxloanamountColumn)
		End Function

		Public Sub SetMaxloanamountNull()
			Me(_parent.MaxloanamountColumn) = System.Convert.DBNull
		End Sub
		Public Property Lienpositions as String
			Get
				if(Me.IsLienpositionsNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.LienpositionsColumn),String)
				end if
			End Get
			Set
				Me(_parent.LienpositionsColumn) = Value
			End Set
		end property

		
		Public Function IsLienpositionsNull() as Boolean
			Return IsNull(_parent.LienpositionsColumn)
		End Function

		Public Sub SetLienpositionsNull()
			Me(_parent.LienpositionsColumn) = System.Convert.DBNull
		End Sub
		Public Property Approvaltime as String
			Get
				if(Me.IsApprovaltimeNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.ApprovaltimeColumn),String)
				end if
			End Get
			Set
				Me(_parent.ApprovaltimeColumn) = Value
			End Set
		end property

		
		Public Function IsApprovaltimeNull() as Boolean
			Return IsNull(_parent.ApprovaltimeColumn)
		End Function

		Public Sub SetApprovaltimeNull()
			Me(_parent.ApprovaltimeColumn) = System.Convert.DBNull
		End Sub
		Public Property Website as String
			Get
				if(Me.IsWebsiteNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.WebsiteColumn),String)
				end if
			End Get
			Set
				Me(_parent.WebsiteColumn) = Value
			End Set
		end property

		
		Public Function IsWebsiteNull() as Boolean
			Return IsNull(_parent.WebsiteColumn)
		End Function

		Public Sub SetWebsiteNull()
			Me(_parent.WebsiteColumn) = System.Convert.DBNull
		End Sub
		Public Property Credittypes as String
			Get
				if(Me.IsCredittypesNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.CredittypesColumn),String)
				end if
			End Get
			Set
				Me(_parent.CredittypesColumn) = Value
			End Set
		end property

		
		Public Function IsCredittypesNull() as Boolean
			Return IsNull(_parent.CredittypesColumn)
		End Function

		Public Sub SetCredittypesNull()
			Me(_parent.CredittypesColumn) = System.Convert.DBNull
		End Sub
		Public Property Companyname as String
			Get
				if(Me.IsCompanynameNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.CompanynameColumn),String)
				end if
			End Get
			Set
				Me(_parent.CompanynameColumn) = Value
			End Set
		end property

		
		Public Function IsCompanynameNull() as Boolean
			Return IsNull(_parent.CompanynameColumn)
		End Function

		Public Sub SetCompanynameNull()
			Me(_parent.CompanynameColumn) = System.Convert.DBNull
		End Sub
		Public Property Prepaymentpenalty as String
			Get
				if(Me.IsPrepaymentpenaltyNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.PrepaymentpenaltyColumn),String)
				end if
			End Get
			Set
				Me(_parent.PrepaymentpenaltyColumn) = Value
			End Set
		end property

		
		Public Function IsPrepaymentpenaltyNull() as Boolean
			Return IsNull(_parent.PrepaymentpenaltyColumn)
		End Function

		Public Sub SetPrepaymentpenaltyNull()
			Me(_parent.PrepaymentpenaltyColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Points is read and written as Decimal, so fractional values survive a round trip through
		''' the property, for example setting 1.5 and reading back gives 1.5.
		''' </summary>
		Public Property Points as Decimal
			Get
				if(Me.IsPointsNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)),Decimal)
				else
					return CType(Me(_parent.PointsColumn),Decimal)
				end if
			End Get
			Set
				Me(_parent.PointsColumn) = Value
			End Set
		end property

		
		Public Function IsPointsNull() as Boolean
			Return IsNull(_parent.PointsColumn)
		End Function

		Public Sub SetPointsNull()
			Me(_parent.PointsColumn) = System.Convert.DBNull
		End Sub
		Public Property Paymenttype as String
			Get
				if(Me.IsPaymenttypeNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.PaymenttypeColumn),String)
				end if
			End Get
			Set
				Me(_parent.PaymenttypeColumn) = Value
			End Set
		end property

		
		Public Function IsPaymenttypeNull() as Boolean
			Return IsNull(_parent.PaymenttypeColumn)
		End Function

		Public Sub SetPaymenttypeNull()
			Me(_parent.PaymenttypeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Minficoscore is a Decimal while Ficoscore further down is an Integer, so code copying a
		''' value between them needs an explicit conversion.
		''' </summary>
		Public Property Minficoscore as Decimal
			Get
				if(Me.IsMinficoscoreNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)),Decimal)
				else
					return CType(Me(_parent.MinficoscoreColumn),Decimal)
				end if
			End Get
			Set
				Me(_parent.MinficoscoreColumn) = Value
			End Set
		end property

		
		Public Function IsMinficoscoreNull() as Boolean
			Return IsNull(_parent.MinficoscoreColumn)
		End Function

		Public Sub SetMinficoscoreNull()
			Me(_parent.MinficoscoreColumn) = System.Convert.DBNull
		End Sub
		Public Property Interestrate as Decimal
			Get
				if(Me.IsInterestrateNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)),Decimal)
				else
					return CType(Me(_parent.InterestrateColumn),Decimal)
				end if
			End Get
			Set
				Me(_parent.InterestrateColumn) = Value
			End Set
		end property

		
		Public Function IsInterestrateNull() as Boolean
			Return IsNull(_parent.InterestrateColumn)
		End Function

		Public Sub SetInterestrateNull()
			Me(_parent.InterestrateColumn) = System.Convert.DBNull
		End Sub
		Public Property Notetypes as String
			Get
				if(Me.IsNotetypesNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.NotetypesColumn),String)
				end if
			End Get
			Set
				Me(_parent.NotetypesColumn) = Value
			End Set
		end property

		
		Public Function IsNotetypesNull() as Boolean
			Return IsNull(_parent.NotetypesColumn)
		End Function

		Public Sub SetNotetypesNull()
			Me(_parent.NotetypesColumn) = System.Convert.DBNull
		End Sub
		Public Property Yield as Decimal
			Get
				if(Me.IsYieldNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)),Decimal)
				else
					return CType(Me(_parent.YieldColumn),Decimal)
				end if
			End Get
			Set
				Me(_parent.YieldColumn) = Value
			End Set
		end property

		
		Public Function IsYieldNull() as Boolean
			Return IsNull(_parent.YieldColumn)
		End Function

		Public Sub SetYieldNull()
			Me(_parent.YieldColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' After SetItvNull, the getter yields the Decimal default and IsItvNull returns True until
		''' a new value is assigned through the property.
		''' </summary>
		Public Property Itv as Decimal
			Get
				if(Me.IsItvNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)),Decimal)
				else
					return CType(Me(_parent.ItvColumn),Decimal)
				end if
			End Get
			Set
				Me(_parent.ItvColumn) = Value
			End Set
		end property

		
		Public Function IsItvNull() as Boolean
			Return IsNull(_parent.ItvColumn)
		End Function

		Public Sub SetItvNull()
			Me(_parent.ItvColumn) = System.Convert.DBNull
		End Sub
		Public Property Privatetype as String
			Get
				if(Me.IsPrivatetypeNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.PrivatetypeColumn),String)
				end if
			End Get
			Set
				Me(_parent.PrivatetypeColumn) = Value
			End Set
		end property

		
		Public Function IsPrivatetypeNull() as Boolean
			Return IsNull(_parent.PrivatetypeColumn)
		End Function

		Public Sub SetPrivatetypeNull()
			Me(_parent.PrivatetypeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Ficoscore is the only Integer column of this row; when its cell is null the getter falls
		''' back to the Int32 default from TypeDefaultValue.
		''' </summary>
		Public Property Ficoscore as Integer
			Get
				if(Me.IsFicoscoreNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Int32)),Integer)
				else
					' CType from a boxed value to Integer uses Visual Basic conversion rules, so a
					' cell holding another numeric type is converted rather than rejected, while a
					' value outside the Int32 range throws OverflowException.
					return CType(Me(_parent.FicoscoreColumn),Integer)
				end if
			End Get
			Set
				Me(_parent.FicoscoreColumn) = Value
			End Set
		end property

		
		Public Function IsFicoscoreNull() as Boolean
			Return IsNull(_parent.FicoscoreColumn)
		End Function

		Public Sub SetFicoscoreNull()
			Me(_parent.FicoscoreColumn) = System.Convert.DBNull
		End Sub
		Public Property Grosssalary as Decimal
			Get
				if(Me.IsGrosssalaryNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)),Decimal)
				else
					return CType(Me(_parent.GrosssalaryColumn),Decimal)
				end if
			End Get
			Set
				Me(_parent.GrosssalaryColumn) = Value
			End Set
		end property

		
		Public Function IsGrosssalaryNull() as Boolean
			Return IsNull(_parent.GrosssalaryColumn)
		End Function

		Public Sub SetGrosssalaryNull()
			Me(_parent.GrosssalaryColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Socialsecurity is held as String, so any separators or leading zeros in the stored text
		''' are kept exactly as assigned.
		''' </summary>
		Public Property Socialsecurity as String
			Get
				if(Me.IsSocialsecurityNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.SocialsecurityColumn),String)
				end if
			End Get
			Set
				Me(_parent.SocialsecurityColumn) = Value
			End Set
		end property

		
		Public Function IsSocialsecurityNull() as Boolean
			Return IsNull(_parent.SocialsecurityColumn)
		End Function

		Public Sub SetSocialsecurityNull()
			Me(_parent.SocialsecurityColumn) = System.Convert.DBNull
		End Sub
		Public Property Advisortypes as String
			Get
				if(Me.IsAdvisortypesNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.AdvisortypesColumn),String)
				end if
			End Get
			Set
				Me(_parent.AdvisortypesColumn) = Value
			End Set
		end property

		
		Public Function IsAdvisortypesNull() as Boolean
			Return IsNull(_parent.AdvisortypesColumn)
		End Function

		Public Sub SetAdvisortypesNull()
			Me(_parent.AdvisortypesColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Leadtype is the last column group; adding a column means adding the property, its
		''' Is...Null and Set...Null together, plus a matching column property on LendersTypedList
		''' that _parent can return.
		''' </summary>
		Public Property Leadtype as String
			Get
				if(Me.IsLeadtypeNull) then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)),String)
				else
					return CType(Me(_parent.LeadtypeColumn),String)
				end if
			End Get
			Set
				Me(_parent.LeadtypeColumn) = Value
			End Set
		end property

		
		Public Function IsLeadtypeNull() as Boolean
			Return IsNull(_parent.LeadtypeColumn)
		End Function

		''' <summary>
		''' Like the other Set...Null methods, this writes through the DataRow indexer, so it
		''' changes the row's RowState the same way an ordinary assignment would.
		''' </summary>
		Public Sub SetLeadtypeNull()
			Me(_parent.LeadtypeColumn) = System.Convert.DBNull
		End Sub
		
	End Class

End Namespace
