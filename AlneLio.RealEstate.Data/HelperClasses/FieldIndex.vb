' Supplies, for four entity types, one shared read-only property per entity field that returns an
' EntityField2 built by EntityFieldFactory from that entity's field index, and holds one
' process-wide IFieldInfoProvider. The field classes keep no state. Each property read goes
' straight to the factory with a fixed index value, so the index passed is the only thing that
' ties a property to its column. FieldInfoProviderSingleton creates its FieldInfoProviderCore
' once, in its shared constructor, and returns that same object from every GetInstance call. No
' call order is needed between any of these members.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate
Namespace HelperClasses

	''' <summary>Field Creation Class for entity TrusteeEntity</summary>
	Public Class TrusteeFields
		''' <summary>
		''' Every property in this class follows one pattern: there is no backing field, and the
		''' getter passes the matching TrusteeFieldIndex member to the factory. Adding a field means
		''' adding an index member and a property that passes it. If a property passes the wrong
		''' member, it quietly returns another column's field and nothing here catches it.
		''' </summary>
		Public Shared ReadOnly Property Contactid() As EntityField2
			Get
				' Nothing is cached, so two reads of Contactid make two factory calls. Whether
				' they return the same object or equal objects is up to EntityFieldFactory.
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Contactid)
			End Get
		End Property
		Public Shared ReadOnly Property Name() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Name)
			End Get
		End Property
		Public Shared ReadOnly Property Address() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Address)
			End Get
		End Property
		Public Shared ReadOnly Property City() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.City)
			End Get
		End Property
		Public Shared ReadOnly Property State() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.State)
			End Get
		End Property
		Public Shared ReadOnly Property Zip() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Zip)
			End Get
		End Property
		Public Shared ReadOnly Property County() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.County)
			End Get
		End Property
		Public Shared ReadOnly Property Phone() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Phone)
			End Get
		End Property
		Public Shared ReadOnly Property Fax() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Fax)
			End Get
		End Property
		''' <summary>
		''' Workphone, Phone and Mobile are separate index members, so each returns a different
		''' field even though the names are close.
		''' </summary>
		Public Shared ReadOnly Property Workphone() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Workphone)
			End Get
		End Property
		Public Shared ReadOnly Property Mobile() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Mobile)
			End Get
		End Property
		Public Shared ReadOnly Property Email() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Email)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Updateuser)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Firstname() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Firstname)
			End Get
		End Property
		Public Shared ReadOnly Property Lastname() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Lastname)
			End Get
		End Property
		Public Shared ReadOnly Property Website() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Website)
			End Get
		End Property
		Public Shared ReadOnly Property Marketing() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Marketing)
			End Get
		End Property
		Public Shared ReadOnly Property Propertytrusteeid() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Propertytrusteeid)
			End Get
		End Property
		''' <summary>
		''' UserFields also has a Companyname property. The index enum passed, TrusteeFieldIndex
		''' here and UserFieldIndex there, decides which entity the field belongs to; the property
		''' name does not.
		''' </summary>
		Public Shared ReadOnly Property Companyname() As EntityField2
			Get
				Return EntityFieldFactory.Create(TrusteeFieldIndex.Companyname)
			End Get
		End Property

	End Class

	''' <summary>Field Creation Class for entity UserEntity</summary>
	Public Class UserFields
		''' <summary>
		''' Same pattern as TrusteeFields, keyed on UserFieldIndex. The property set differs: there
		''' are no County, Workphone, Marketing or audit-user properties, and there are Userid,
		''' Password and Skin.
		''' </summary>
		Public Shared ReadOnly Property Userid() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Userid)
			End Get
		End Property
		Public Shared ReadOnly Property Password() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Password)
			End Get
		End Property
		Public Shared ReadOnly Property Companyname() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Companyname)
			End Get
		End Property
		Public Shared ReadOnly Property Website() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Website)
			End Get
		End Property
		''' <summary>
		''' The timestamp properties only return field descriptors. Nothing in this class sets or
		''' reads timestamp values.
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Address() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Address)
			End Get
		End Property
		Public Shared ReadOnly Property City() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.City)
			End Get
		End Property
		Public Shared ReadOnly Property State() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.State)
			End Get
		End Property
		Public Shared ReadOnly Property Zip() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Zip)
			End Get
		End Property
		Public Shared ReadOnly Property Phone() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Phone)
			End Get
		End Property
		Public Shared ReadOnly Property Mobile() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Mobile)
			End Get
		End Property
		Public Shared ReadOnly Property Fax() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Fax)
			End Get
		End Property
		Public Shared ReadOnly Property Email() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Email)
			End Get
		End Property
		Public Shared ReadOnly Property Name() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Name)
			End Get
		End Property
		Public Shared ReadOnly Property Firstname() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Firstname)
			End Get
		End Property
		Public Shared ReadOnly Property Lastname() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Lastname)
			End Get
		End Property
		Public Shared ReadOnly Property Skin() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserFieldIndex.Skin)
			End Get
		End Property

	End Class

	''' <summary>Field Creation Class for entity UserpermissionEntity</summary>
	Public Class UserpermissionFields
		''' <summary>
		''' Same pattern again, keyed on UserpermissionFieldIndex. Four properties carry permission
		''' data, and the remaining four are the create and update timestamp and user fields shared
		''' with the other classes.
		''' </summary>
		Public Shared ReadOnly Property UserFunction() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserpermissionFieldIndex.UserFunction)
			End Get
		End Property
		Public Shared ReadOnly Property Viewall() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserpermissionFieldIndex.Viewall)
			End Get
		End Property
		''' <summary>
		''' New is a reserved word in Visual Basic, so both the property name and the enum member
		''' must be written in brackets. Callers write UserpermissionFields.[New] as well.
		''' </summary>
		Public Shared ReadOnly Property [New]() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserpermissionFieldIndex.[New])
			End Get
		End Property
		Public Shared ReadOnly Property Open() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserpermissionFieldIndex.Open)
			End Get
		End Property
		''' <summary>
		''' User is not reserved, so it needs no brackets, unlike [New] above.
		''' </summary>
		Public Shared ReadOnly Property User() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserpermissionFieldIndex.User)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserpermissionFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserpermissionFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserpermissionFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(UserpermissionFieldIndex.Updateuser)
			End Get
		End Property

	End Class

	''' <summary>Field Creation Class for entity WorkEquityScriptEntity</summary>
	Public Class WorkEquityScriptFields
		''' <summary>
		''' Same pattern, keyed on WorkEquityScriptFieldIndex. This class has no property for the
		''' name-and-address columns that the other classes expose.
		''' </summary>
		Public Shared ReadOnly Property Scriptid() As EntityField2
			Get
				Return EntityFieldFactory.Create(WorkEquityScriptFieldIndex.Scriptid)
			End Get
		End Property
		Public Shared ReadOnly Property Scriptname() As EntityField2
			Get
				Return EntityFieldFactory.Create(WorkEquityScriptFieldIndex.Scriptname)
			End Get
		End Property
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(WorkEquityScriptFieldIndex.Createtimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(WorkEquityScriptFieldIndex.Updatetimestamp)
			End Get
		End Property
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(WorkEquityScriptFieldIndex.Createuser)
			End Get
		End Property
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(WorkEquityScriptFieldIndex.Updateuser)
			End Get
		End Property
		Public Shared ReadOnly Property Category() As EntityField2
			Get
				Return EntityFieldFactory.Create(WorkEquityScriptFieldIndex.Category)
			End Get
		End Property
		''' <summary>
		''' Like every other property here, this passes its index member unchanged. This class adds
		''' no logic of its own on top of the factory.
		''' </summary>
		Public Shared ReadOnly Property Discriminator() As EntityField2
			Get
				Return EntityFieldFactory.Create(WorkEquityScriptFieldIndex.Discriminator)
			End Get
		End Property

	End Class


	''' <summary>Singleton implementation of the ElementFieldInfoProvider.</summary>
	Friend NotInheritable Class FieldInfoProviderSingleton
		''' <summary>
		''' Shared ReadOnly means this can only be assigned in the shared constructor below. After
		''' type initialization it never changes, so every caller shares this one provider object.
		''' </summary>
		Private Shared ReadOnly _providerInstance As IFieldInfoProvider

		' Explicit static constructor so the type is not marked beforefieldinit
		Shared Sub New()
			' The runtime runs a shared constructor once per application domain, and it does so
			' before the first access to a shared member. Other threads that touch the type during
			' that run wait for it to finish. So GetInstance can never see this field before it is
			' assigned. If the FieldInfoProviderCore constructor throws, the type fails to
			' initialize, and every later use of this class throws TypeInitializationException.
			_providerInstance = New FieldInfoProviderCore()
		End Sub

		''' <summary>
		''' The private instance constructor means no outside code can create this class.
		''' NotInheritable blocks subclasses, so the shared field is the only provider this class
		''' ever hands out.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' This does no locking and no null check, because the shared constructor has already set
		''' the field by the time this body runs.
		''' </summary>
		Public Shared Function GetInstance() As IFieldInfoProvider

			' Every call returns the same reference, so any state inside the provider is shared by
			' all callers.
			Return _providerInstance
		End Function

	End Class
End Namespace
