Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.Company.FactoryClasses

Namespace HelperClasses
''' <summary>
''' Singleton implementation of the InheritanceInfoProvider, which concrete inheritance info providers inheriting classes use to retrieve singleton instances.
''' </summary>
Public NotInheritable Class InheritanceInfoProviderSingleton
	''' <summary>
	''' Shared by the factories, result sets and relations. It is created once during type
	''' initialization and is also requested by FieldInfoProviderCore while that provider is being
	''' built.
	''' </summary>
	Private Shared ReadOnly _providerInstance As IInheritanceInfoProvider = New InheritanceInfoProviderCore()

	''' <summary>
	''' Private CTor for singleton instance creation
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>Gets an instance of the InheritanceInfoProvider</summary>
	Public Shared Function GetInstance() As IInheritanceInfoProvider
		Return _providerInstance
	End Function
End Class

''' <summary>InheritanceInfoProvider which is responsible for providing static inheritance information.</summary>
Friend Class InheritanceInfoProviderCore
	Inherits InheritanceInfoProviderBase
	
	''' <summary>
	''' CTor
	''' </summary>
	Friend Sub New()
		Init()
	End Sub

	''' <summary>
	''' Implementation of method which initializes the internal store for the inheritance information provided by this provider.
	''' </summary>
	Private Sub Init()
		' The hierarchy store is built inside the constructor, before the instance is published
		' through the singleton.
		Me.BuildHierarchyInfoStore()
	End Sub

	''' <summary>Creates the entity fields for the entity with the type specified</summary>
	''' <param name="entityName">Name of the entity.</param>
	''' <returns>array containing the entityfields in enum order or null if not succeeded</returns>
	Public Overrides Function GetEntityFields(ByVal entityName As String) As IEntityFieldCore()
		' Defers to EntityFieldsFactory.CreateFields, so the result for any entity name is
		' whatever that method returns.
		return entityFieldsFactory.CreateFields(entityName)
	End Function
End Class
End Namespace
