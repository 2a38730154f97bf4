Option Strict On
Option Explicit On 

''' <summary>Enum definition for field index. Used by the EntityBase.SetFields() routine.</summary>
Public Enum CustomerFieldIndex
	''' <summary>Member for Name</summary>
	Name
	''' <summary>Member for Address</summary>
	Address
	''' <summary>Member for City</summary>
	City
	''' <summary>Member for Zip</summary>
	Zip
	''' <summary>Member for State</summary>
	State
	''' <summary>Member for County</summary>
	County
	''' <summary>Member for Country</summary>
	Country
	''' <summary>Member for Email</summary>
	Email
	''' <summary>Member for Password</summary>
	Password
	''' <summary>Member for CreatedDate</summary>
	CreatedDate
	''' <summary>Member for FTP</summary>
	Ftp
	''' <summary>Member for FTPPassword</summary>
	Ftppassword
	''' <summary>CLSCompliant AmountOfFields member. Is set to the high value of the enumeration values available, so this number is the amount of fields
	''' of the related entity. It is zero indexed, so to gain the amount, use this value + 1.</summary>
	AmountOfFields
End Enum
''' <summary> Enum definition for field index. Used by the EntityBase.SetFields() routine.</summary>
Public Enum ModuleFieldIndex
	''' <summary> Member for ModuleName</summary>
	ModuleName
	''' <summary> Member for InstallAmount</summary>
	InstallAmount
	''' <summary> Member for RegisterDate</summary>
	RegisterDate
	''' <summary> Member for LastInstallDate</summary>
	LastInstallDate
	''' <summary> Member for Email</summary>
	Email
	''' <summary> Member for NextPayment</summary>
	NextPayment
	''' <summary> Member for PurchaseType</summary>
	PurchaseType
	''' <summary> Member for PurchasePrice</summary>
	PurchasePrice
	''' <summary> Member for MonthlyPurchaseOwed</summary>
	MonthlyPurchaseOwed
	''' <summary> Member for DatabaseServer</summary>
	DatabaseServer
	''' <summary> Member for Website</summary>
	Website
	''' <summary> Member for ModId</summary>
	ModId
	''' <summary> CLSCompliant AmountOfFields member. Is set to the high value of the enumeration values available, so this number is the amount of fields of the related entity. It is zero indexed, so to gain the amount, use this value + 1.</summary>
	AmountOfFields
End Enum
