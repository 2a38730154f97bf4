Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace FactoryClasses
''' <summary>General EntityFields factory to create entity field collection objects.</summary>
Public Class EntityFieldsFactory
	Private Sub New()
	End Sub
	''' <summary>Creates a new EntityFields object for an Entity of the type specified.</summary>
	''' <param name="relatedEntityType">the Entity type the new EntityFields object will be used with.</param>
	''' <returns>Ready to use EntityFields object</returns>
	Public Shared Function CreateEntityFieldsObject(ByVal relatedEntityType As EntityType) As IEntityFields2
		' Remains Nothing when relatedEntityType is neither of the two cases below, and is
		' returned as Nothing.
		Dim fields As IEntityFields2 = nothing
		Dim infoProvider As IInheritanceInfoProvider = HelperClasses.InheritanceInfoProviderSingleton.GetInstance()

		Select Case relatedEntityType
			Case EntityType.CustomerEntity
				' Both entities get the same inheritance provider instance; the name strings must
				' match those registered in FieldInfoProviderCore.
				fields = HelperClasses.FieldInfoProviderSingleton.GetInstance().GetEntityFields(infoProvider, "CustomerEntity")
			Case EntityType.ModuleEntity
				fields = HelperClasses.FieldInfoProviderSingleton.GetInstance().GetEntityFields(infoProvider, "ModuleEntity")
		End Select
		Return fields
	End Function

	''' <summary>Creates the entity fields for the Entity with the type specified.</summary>
	''' <param name="entityName">the Entity's type name.</param>
	''' <returns>array containing the entityfields in enum order or null if not succeeded</returns>
	Friend Shared Function CreateFields(ByVal entityName As String) As IEntityFieldCore()
		Dim fields() As IEntityFieldCore = nothing
		Dim infoProvider As IFieldInfoProvider = HelperClasses.FieldInfoProviderSingleton.GetInstance()

		Select Case entityName
			case Else
				fields = nothing
		End Select
		Return fields
	End Function
End Class
End Namespace
