Option Strict Off
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace FactoryClasses
	''' <summary>Factory to create new, empty WorkEquityScriptEntity objects.</summary>
	<Serializable()> _
	Public Class WorkEquityScriptEntityFactory
		Inherits EntityFactoryBase2
		''' <summary>CTor</summary>
		Public Sub New()
			' The name string is not checked by the compiler. It has to match the EntityType
			' member here and the "WorkEquityScriptEntity" key used in CreateHierarchyFields
			' below.
			MyBase.New("WorkEquityScriptEntity", EntityType.WorkEquityScriptEntity)
		End Sub

		''' <summary>Creates a new, empty WorkEquityScriptEntity object.</summary>
		''' <returns>A new, empty WorkEquityScriptEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			' Each call constructs a new WorkEquityScriptEntity, and the factory keeps no instance
			' of its own.
			Return new WorkEquityScriptEntity()
		End Function

		''' <summary>Creates a new, empty WorkEquityScriptEntity object.</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		''' <returns>A new, empty WorkEquityScriptEntity object.</returns>
		Public Overrides Function Create(fields As IEntityFields2) As IEntity2
			Return new WorkEquityScriptEntity(fields)
		End Function

		''' <summary>Gets a new EntityFields object which contains the meta-data and fieldinfo objects for an entity of type 'WorkEquityScriptEntity' which are specific for the inheritance hierarchy of the entity. For example, for an entity in a TargetPerEntity hierarchy, only the fields for that entity in the hierarchy will be returned, not the total set of fields in the hierarchy.</summary>
		''' <returns>Ready to use IEntityFields object corresponding to the entity type for which this factory was constructed.</returns>
		''' <remarks>IMPORTANT: don't use the returned object for anything else than the intenteded usage. It will not contain any fields (IEntityFieldCore objects) if the preventEntityFieldPopulation flag passed to the constructor of this factory was set to true.</remarks>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The lookup uses the literal name "WorkEquityScriptEntity". If the entity is renamed
			' without changing this string, the lookup fails at run time rather than at compile
			' time.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("WorkEquityScriptEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function

	End Class
End Namespace
