Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace FactoryClasses
''' <summary>General Entity factory to create entities in a inheritance context where the Entity type to create isn't known.</summary>
<Serializable()> _
Public Class GeneralEntityFactory
	''' <summary>Creates a new Entity of the Type specified by parameter <i>entityTypeToCreate</i></summary>
	''' <param name="entityTypeToCreate">The Entity Type to create.</param>
	''' <returns>the requested Entity object</returns>
	Public Shared Function Create(ByVal entityTypeToCreate As EntityType) As IEntity2
		' Remains Nothing for any EntityType other than the two cases below, so the Create call at
		' the end throws NullReferenceException for such a value instead of returning Nothing.
		Dim factoryToUse As IEntityFactory2 = Nothing
		Select Case entityTypeToCreate
			case EntityType.CustomerEntity
				factoryToUse = new CustomerEntityFactory()
			case EntityType.ModuleEntity
				factoryToUse = new ModuleEntityFactory()
		end select
		' Each call builds a fresh factory and a fresh entity; nothing is cached.
		Return factoryToUse.Create()
	End function
End Class
End Namespace
