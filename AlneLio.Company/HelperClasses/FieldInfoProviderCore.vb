' Builds, once per process, the field metadata for the Customer and Module entities that
' EntityFieldFactory and EntityFieldsFactory read. FieldInfoProviderSingleton creates one
' FieldInfoProviderCore in its shared initializer and returns that same instance on every
' GetInstance call. The constructor registers each field's type, flags, position and size, then
' builds the per-entity structures, so all registration has to finish before that last step.
Imports System
Imports System.Reflection
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
''' <summary>
''' Singleton implementation of the FieldInfoProvider, which concrete field provider inheriting classes use to retrieve singleton instances.
''' </summary>
Friend NotInheritable Class FieldInfoProviderSingleton
	''' <summary>
	''' Created when the class is first used, so the metadata is complete before any GetInstance
	''' call returns it.
	''' </summary>
	Private Shared ReadOnly _providerInstance As IFieldInfoProvider = New FieldInfoProviderCore()

	''' <summary>Private CTor for singleton instance creation</summary>
	Private Sub New()
	End Sub

	''' <summary>Gets an instance of the FieldInfoProvider</summary>
	Public Shared Function GetInstance() As IFieldInfoProvider
		Return _providerInstance
	End Function
End Class

''' <summary>
''' Field Information Provider, provides metadata about fields, like type, max length, etc.
''' </summary>
Friend Class FieldInfoProviderCore
	Inherits FieldInfoProviderBase
	
	''' <summary>
	''' CTor
	''' </summary>
	Friend Sub New()
		Init()
	End Sub
		
	''' <summary>Initializes this instance of the provider with static field information</summary>
	Private Sub Init()
		' Sized for two entities, matching the two Init calls that follow.
		Me.InitClass(2)
		InitCustomerEntityInfos()
		InitModuleEntityInfos()
		' Runs last because structures built here would leave out any field registered after this
		' call.
		Me.ConstructElementFieldStructures(InheritanceInfoProviderSingleton.GetInstance())
	End Sub

	''' <summary>Inits CustomerEntity's FieldInfo objects</summary>
	Private Sub InitCustomerEntityInfos()
		' After the type come three flags, a nullable flag, the field's position, max length,
		' scale and precision; positions run 0 to 11 in the same order as the CustomerFields
		' properties.
		Me.AddElementFieldInfo("CustomerEntity", "Name", GetType(System.String), False, False, False, True,  0, 75, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "Address", GetType(System.String), False, False, False, True,  1, 75, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "City", GetType(System.String), False, False, False, True,  2, 75, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "Zip", GetType(System.String), False, False, False, True,  3, 20, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "State", GetType(System.String), False, False, False, True,  4, 75, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "County", GetType(System.String), False, False, False, True,  5, 50, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "Country", GetType(System.String), False, False, False, True,  6, 50, 0, 0)
		' Email is the only Customer field with the first flag set and nullable cleared, and
		' CustomerRelations uses it as the primary-key side of the Email relation.
		Me.AddElementFieldInfo("CustomerEntity", "Email", GetType(System.String), True, False, False, False,  7, 75, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "Password", GetType(System.String), False, False, False, True,  8, 50, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "CreatedDate", GetType(System.DateTime), False, False, False, True,  9, 0, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "Ftp", GetType(System.String), False, False, False, True,  10, 75, 0, 0)
		Me.AddElementFieldInfo("CustomerEntity", "Ftppassword", GetType(System.String), False, False, False, True,  11, 75, 0, 0)
	End Sub

	''' <summary>Inits ModuleEntity's FieldInfo objects</summary>
	Private Sub InitModuleEntityInfos()
		Me.AddElementFieldInfo("ModuleEntity", "ModuleName", GetType(System.String), False, False, False, True,  0, 75, 0, 0)
		Me.AddElementFieldInfo("ModuleEntity", "InstallAmount", GetType(System.Int32), False, False, False, True,  1, 0, 0, 10)
		Me.AddElementFieldInfo("ModuleEntity", "RegisterDate", GetType(System.DateTime), False, False, False, True,  2, 0, 0, 0)
		Me.AddElementFieldInfo("ModuleEntity", "LastInstallDate", GetType(System.DateTime), False, False, False, True,  3, 0, 0, 0)
		' Module's Email sets the second flag instead, matching its role as the foreign-key side
		' of that relation.
		Me.AddElementFieldInfo("ModuleEntity", "Email", GetType(System.String), False, True, False, True,  4, 75, 0, 0)
		Me.AddElementFieldInfo("ModuleEntity", "NextPayment", GetType(System.DateTime), False, False, False, True,  5, 0, 0, 0)
		Me.AddElementFieldInfo("ModuleEntity", "PurchaseType", GetType(System.String), False, False, False, True,  6, 75, 0, 0)
		' For decimals the length stays 0 and the last two slots hold scale 4 and precision 19,
		' while strings set only the length, such as 75.
		Me.AddElementFieldInfo("ModuleEntity", "PurchasePrice", GetType(System.Decimal), False, False, False, True,  7, 0, 4, 19)
		Me.AddElementFieldInfo("ModuleEntity", "MonthlyPurchaseOwed", GetType(System.Decimal), False, False, False, True,  8, 0, 4, 19)
		Me.AddElementFieldInfo("ModuleEntity", "DatabaseServer", GetType(System.String), False, False, False, True,  9, 200, 0, 0)
		Me.AddElementFieldInfo("ModuleEntity", "Website", GetType(System.String), False, False, False, True,  10, 200, 0, 0)
		Me.AddElementFieldInfo("ModuleEntity", "ModId", GetType(System.Guid), True, False, False, False,  11, 0, 0, 0)
	End Sub
End Class
End Namespace
