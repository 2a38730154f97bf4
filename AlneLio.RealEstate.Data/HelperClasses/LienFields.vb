' Exposes each LienFieldIndex member listed here as a shared, read-only EntityField2 for LLBLGen
' Pro predicates, sort clauses and projections. Every property forwards exactly one enum member to
' EntityFieldFactory.Create and returns the result untouched. The field's name, type and mapping
' therefore come from that factory and enum, not from this class. No state is kept and nothing is
' cached, so reading one property never affects another and no setup or call order is needed.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace HelperClasses
	''' <summary>
	''' Only shared members are declared, so callers reach fields through the class name, for
	''' example LienFields.Lienamount, rather than through an instance.
	''' </summary>
	Public Class LienFields

#Region "Class Property Declarations"

		''' <summary>
		''' Property names mirror their LienFieldIndex members one for one, spelling included.
		''' Renaming one side without the other breaks either this getter or its callers at compile
		''' time.
		''' </summary>
		Public Shared ReadOnly Property Lienid() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lienid)
			End Get
		End Property

		''' <summary>
		''' Declaration order carries no meaning, because each getter names its enum member
		''' explicitly. Moving properties around or reordering the enum does not change which field
		''' a property returns.
		''' </summary>
		Public Shared ReadOnly Property Lender() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lender)
			End Get
		End Property

		Public Shared ReadOnly Property Startdate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Startdate)
			End Get
		End Property

		Public Shared ReadOnly Property Lienposition() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lienposition)
			End Get
		End Property

		''' <summary>
		''' No rounding, scaling or validation is applied here to Lienamount, Loancost,
		''' Prepaypenalty or the other amount-named fields; the getter only forwards the index.
		''' </summary>
		Public Shared ReadOnly Property Lienamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lienamount)
			End Get
		End Property

		Public Shared ReadOnly Property Loancost() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Loancost)
			End Get
		End Property

		Public Shared ReadOnly Property Prepaypenalty() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Prepaypenalty)
			End Get
		End Property

		''' <summary>
		''' Paymentamount is its own index and is not computed here from Interestrate, Lienamount or
		''' Loanterm, so a condition on it compares that one field only.
		''' </summary>
		Public Shared ReadOnly Property Paymentamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Paymentamount)
			End Get
		End Property

		Public Shared ReadOnly Property Paymentschedule() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Paymentschedule)
			End Get
		End Property

		Public Shared ReadOnly Property Paymenttype() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Paymenttype)
			End Get
		End Property

		Public Shared ReadOnly Property Interestrate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Interestrate)
			End Get
		End Property

		''' <summary>
		''' Balloonamount and Balloondate are independent fields with nothing here keeping them
		''' consistent, so a query that needs both must put a condition on each.
		''' </summary>
		Public Shared ReadOnly Property Balloonamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Balloonamount)
			End Get
		End Property

		Public Shared ReadOnly Property Balloondate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Balloondate)
			End Get
		End Property

		Public Shared ReadOnly Property Recordingdate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Recordingdate)
			End Get
		End Property

		Public Shared ReadOnly Property Loantype() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Loantype)
			End Get
		End Property

		''' <summary>
		''' Bpocontact and Bpocontactphone come from separate indexes even though Bpocontactphone is
		''' declared much further down. Pairing a contact with a phone means reading both fields.
		''' </summary>
		Public Shared ReadOnly Property Bpocontact() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Bpocontact)
			End Get
		End Property

		Public Shared ReadOnly Property Bpoamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Bpoamount)
			End Get
		End Property

		''' <summary>
		''' The four Auction-prefixed fields are independent. Auctionamount and Auctionwinningamount
		''' in particular are distinct indexes, so a query must pick the one it means.
		''' </summary>
		Public Shared ReadOnly Property Auctionamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Auctionamount)
			End Get
		End Property

		Public Shared ReadOnly Property Auctiondate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Auctiondate)
			End Get
		End Property

		Public Shared ReadOnly Property Auctionwinnername() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Auctionwinnername)
			End Get
		End Property

		Public Shared ReadOnly Property Auctionwinningamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Auctionwinningamount)
			End Get
		End Property

		''' <summary>
		''' Bookliber and Bookpage are separate fields, and the class offers no joint field. A
		''' lookup on both needs two conditions combined.
		''' </summary>
		Public Shared ReadOnly Property Bookliber() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Bookliber)
			End Get
		End Property

		Public Shared ReadOnly Property Bookpage() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Bookpage)
			End Get
		End Property

		Public Shared ReadOnly Property Redemptiondate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Redemptiondate)
			End Get
		End Property

		Public Shared ReadOnly Property Loannumber() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Loannumber)
			End Get
		End Property

		''' <summary>
		''' Nod is used as it stands. Like the rest, it returns the field for the LienFieldIndex
		''' member of the same name.
		''' </summary>
		Public Shared ReadOnly Property Nod() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Nod)
			End Get
		End Property

		Public Shared ReadOnly Property Arrearsamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Arrearsamount)
			End Get
		End Property

		''' <summary>
		''' Propertylead is another single-index field. Nothing in this class joins it to any other
		''' entity.
		''' </summary>
		Public Shared ReadOnly Property Propertylead() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Propertylead)
			End Get
		End Property

		Public Shared ReadOnly Property Loanterm() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Loanterm)
			End Get
		End Property

		''' <summary>
		''' Attorney-prefixed fields are spread over two runs of properties, with address parts
		''' declared as state, zip, city. That order is cosmetic, since each getter picks its member
		''' by name.
		''' </summary>
		Public Shared ReadOnly Property Attorneycasenumber() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneycasenumber)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneydivision() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneydivision)
			End Get
		End Property

		Public Shared ReadOnly Property Bpocontactphone() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Bpocontactphone)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneycontact() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneycontact)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneyemail() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneyemail)
			End Get
		End Property

		''' <summary>
		''' Paymentaddress, Paymentcity, Paymentstate and Paymentzip are four separate fields, not
		''' one composite. An address match needs a condition on each part used.
		''' </summary>
		Public Shared ReadOnly Property Paymentaddress() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Paymentaddress)
			End Get
		End Property

		Public Shared ReadOnly Property Paymentcity() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Paymentcity)
			End Get
		End Property

		Public Shared ReadOnly Property Paymentstate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Paymentstate)
			End Get
		End Property

		Public Shared ReadOnly Property Paymentzip() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Paymentzip)
			End Get
		End Property

		''' <summary>
		''' Unlike Attorneyphone, Bpocontactphone and Lossmitigationphone, Phone and Fax carry no
		''' prefix. Each is its own index, and these getters provide no fallback from one to
		''' another.
		''' </summary>
		Public Shared ReadOnly Property Phone() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Phone)
			End Get
		End Property

		Public Shared ReadOnly Property Fax() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Fax)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneyfirm() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneyfirm)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneyaddress() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneyaddress)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneystate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneystate)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneyzip() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneyzip)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneycity() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneycity)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneyphone() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneyphone)
			End Get
		End Property

		Public Shared ReadOnly Property Attorneyfax() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Attorneyfax)
			End Get
		End Property

		''' <summary>
		''' These four audit fields share their names with those in LettertemplateFields and
		''' LoandocumentFields. Each class passes members of its own index enum, so
		''' LienFields.Createuser and LoandocumentFields.Createuser are not the same field.
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Createtimestamp)
			End Get
		End Property

		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Updatetimestamp)
			End Get
		End Property

		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Createuser)
			End Get
		End Property

		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Updateuser)
			End Get
		End Property

		''' <summary>
		''' Datecollected is forwarded like the rest; nothing here sets or defaults its value.
		''' </summary>
		Public Shared ReadOnly Property Datecollected() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Datecollected)
			End Get
		End Property

		''' <summary>
		''' Discountamount and Payoffamount are separate indexes, and this class derives neither
		''' from the other or from Lienamount.
		''' </summary>
		Public Shared ReadOnly Property Discountamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Discountamount)
			End Get
		End Property

		Public Shared ReadOnly Property Payoffamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Payoffamount)
			End Get
		End Property

		''' <summary>
		''' Offerdescription, Counteroffer, Submitteddate, Acceptancedate and Counterdate are
		''' independent fields. No ordering between the dates is enforced here.
		''' </summary>
		Public Shared ReadOnly Property Offerdescription() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Offerdescription)
			End Get
		End Property

		Public Shared ReadOnly Property Payoffdate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Payoffdate)
			End Get
		End Property

		Public Shared ReadOnly Property Acceptancedate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Acceptancedate)
			End Get
		End Property

		Public Shared ReadOnly Property Counteroffer() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Counteroffer)
			End Get
		End Property

		Public Shared ReadOnly Property Submitteddate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Submitteddate)
			End Get
		End Property

		Public Shared ReadOnly Property Counterdate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Counterdate)
			End Get
		End Property

		''' <summary>
		''' Lossmitigationfullname sits beside Lossmitigationfirstname and Lossmitigationlastname as
		''' a distinct index. A condition on the full name does not consult the parts, and the
		''' reverse holds too.
		''' </summary>
		Public Shared ReadOnly Property Lossmitigationfullname() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationfullname)
			End Get
		End Property

		Public Shared ReadOnly Property Lossmitigationaddress() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationaddress)
			End Get
		End Property

		Public Shared ReadOnly Property Lossmitigationcity() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationcity)
			End Get
		End Property

		Public Shared ReadOnly Property Lossmitigationstate() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationstate)
			End Get
		End Property

		Public Shared ReadOnly Property Lossmitigationzip() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationzip)
			End Get
		End Property

		''' <summary>
		''' Lossmitigationcounty is the only county-named field in this class; the Payment and
		''' Attorney address groups have no counterpart.
		''' </summary>
		Public Shared ReadOnly Property Lossmitigationcounty() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationcounty)
			End Get
		End Property

		Public Shared ReadOnly Property Lossmitigationphone() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationphone)
			End Get
		End Property

		Public Shared ReadOnly Property Lossmitigationfax() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationfax)
			End Get
		End Property

		''' <summary>
		''' Lossmitigationmobile is separate from Lossmitigationphone, so a search across contact
		''' numbers must check both.
		''' </summary>
		Public Shared ReadOnly Property Lossmitigationmobile() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationmobile)
			End Get
		End Property

		Public Shared ReadOnly Property Lossmitigationemail() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationemail)
			End Get
		End Property

		Public Shared ReadOnly Property Lossmitigationfirstname() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationfirstname)
			End Get
		End Property

		''' <summary>
		''' This is the last property. A new LienFieldIndex member needs a matching property here
		''' before callers can reach it through LienFields.
		''' </summary>
		Public Shared ReadOnly Property Lossmitigationlastname() As EntityField2
			Get
				Return EntityFieldFactory.Create(LienFieldIndex.Lossmitigationlastname)
			End Get
		End Property

#End Region

	End Class
End Namespace
