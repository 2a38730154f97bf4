Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.Company.FactoryClasses

Namespace HelperClasses
    ''' <summary>Field Creation Class for entity CustomerEntity</summary>
Public Class CustomerFields

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.Name in the database.</summary>
	public Shared ReadOnly Property Name() As EntityField2
		Get
			' Every property call creates a new EntityField2, so setting an alias or other state
			' on one result does not affect later ones. The cast always succeeds because the
			' factory constructs an EntityField2.
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.Name ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.Address in the database.</summary>
	public Shared ReadOnly Property Address() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.Address ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.City in the database.</summary>
	public Shared ReadOnly Property City() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.City ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.Zip in the database.</summary>
	public Shared ReadOnly Property Zip() As EntityField2
		Get
			' Registered with a maximum length of 20, unlike the 75 or 50 of the other address
			' fields.
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.Zip ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.State in the database.</summary>
	public Shared ReadOnly Property State() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.State ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.County in the database.</summary>
	public Shared ReadOnly Property County() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.County ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.Country in the database.</summary>
	public Shared ReadOnly Property Country() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.Country ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.Email in the database.</summary>
	public Shared ReadOnly Property Email() As EntityField2
		Get
			' This is the primary key of CustomerEntity. It is not nullable and holds at most 75
			' characters, and both relation classes join it to ModuleFields.Email.
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.Email ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.Password in the database.</summary>
	public Shared ReadOnly Property Password() As EntityField2
		Get
			' Registered as a nullable string of at most 50 characters.
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.Password ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.CreatedDate in the database.</summary>
	public Shared ReadOnly Property CreatedDate() As EntityField2
		Get
			' DateTime field; where a type default is needed, TypeDefaultValue gives
			' DateTime.MinValue.
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.CreatedDate ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.Ftp in the database.</summary>
	public Shared ReadOnly Property Ftp() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.Ftp ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto CustomerFieldIndex.Ftppassword in the database.</summary>
	public Shared ReadOnly Property Ftppassword() As EntityField2
		Get
			' Nullable string of at most 75 characters, like Ftp.
			Return CType(EntityFieldFactory.Create( CustomerFieldIndex.Ftppassword ), EntityField2)
		End Get
	End Property
End Class

''' <summary>Field Creation Class for entity ModuleEntity</summary>
Public Class ModuleFields

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.ModuleName in the database.</summary>
	public Shared ReadOnly Property ModuleName() As EntityField2
		Get
			' ModuleName is not a key; ModId alone is the primary key of ModuleEntity.
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.ModuleName ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.InstallAmount in the database.</summary>
	public Shared ReadOnly Property InstallAmount() As EntityField2
		Get
			' Int32 registered with precision 10, the number of digits an Int32 can hold.
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.InstallAmount ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.RegisterDate in the database.</summary>
	public Shared ReadOnly Property RegisterDate() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.RegisterDate ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.LastInstallDate in the database.</summary>
	public Shared ReadOnly Property LastInstallDate() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.LastInstallDate ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.Email in the database.</summary>
	public Shared ReadOnly Property Email() As EntityField2
		Get
			' Foreign key to CustomerEntity.Email. It is nullable, so a module row may carry no
			' customer e-mail.
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.Email ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.NextPayment in the database.</summary>
	public Shared ReadOnly Property NextPayment() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.NextPayment ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.PurchaseType in the database.</summary>
	public Shared ReadOnly Property PurchaseType() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.PurchaseType ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.PurchasePrice in the database.</summary>
	public Shared ReadOnly Property PurchasePrice() As EntityField2
		Get
			' Decimal with scale 4 and precision 19: up to 15 digits before the point and 4 after,
			' e.g. 123.4567.
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.PurchasePrice ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.MonthlyPurchaseOwed in the database.</summary>
	public Shared ReadOnly Property MonthlyPurchaseOwed() As EntityField2
		Get
			' Same decimal shape as PurchasePrice: scale 4, precision 19.
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.MonthlyPurchaseOwed ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.DatabaseServer in the database.</summary>
	public Shared ReadOnly Property DatabaseServer() As EntityField2
		Get
			' Allows up to 200 characters, as Website does.
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.DatabaseServer ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.Website in the database.</summary>
	public Shared ReadOnly Property Website() As EntityField2
		Get
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.Website ), EntityField2)
		End Get
	End Property

	''' <summary>Creates a new EntityField object which is mapped onto ModuleFieldIndex.ModId in the database.</summary>
	public Shared ReadOnly Property ModId() As EntityField2
		Get
			' Guid primary key, not nullable; TypeDefaultValue gives Guid.Empty as its default.
			Return CType(EntityFieldFactory.Create( ModuleFieldIndex.ModId ), EntityField2)
		End Get
	End Property
End Class
End Namespace
