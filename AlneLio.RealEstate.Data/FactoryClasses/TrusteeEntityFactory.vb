Option Strict Off
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace FactoryClasses
	''' <summary>Factory to create new, empty TrusteeEntity objects.</summary>
	<Serializable()> _
	Public Class TrusteeEntityFactory
		Inherits EntityFactoryBase2
		''' <summary>CTor</summary>
		Public Sub New()
			' The name string is not checked by the compiler. It has to match the EntityType
			' member here and the "TrusteeEntity" key looked up in CreateHierarchyFields below.
			MyBase.New("TrusteeEntity", EntityType.TrusteeEntity)
		End Sub

		''' <summary>Creates a new, empty TrusteeEntity object.</summary>
		''' <returns>A new, empty TrusteeEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			' Each call constructs a new TrusteeEntity, and the factory keeps no instance of its
			' own.
			Return new TrusteeEntity()
		End Function

		''' <summary>Creates a new, empty TrusteeEntity object.</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		''' <returns>A new, empty TrusteeEntity object.</returns>
		Public Overrides Function Create(fields As IEntityFields2) As IEntity2
			Return new TrusteeEntity(fields)
		End Function

		''' <summary>Gets a new EntityFields object which contains the meta-data and fieldinfo objects for an entity of type 'TrusteeEntity' which are specific for the inheritance hierarchy of the entity. For example, for an entity in a TargetPerEntity hierarchy, only the fields for that entity in the hierarchy will be returned, not the total set of fields in the hierarchy.</summary>
		''' <returns>Ready to use IEntityFields object corresponding to the entity type for which this factory was constructed.</returns>
		''' <remarks>IMPORTANT: don't use the returned object for anything else than the intenteded usage. It will not contain any fields (IEntityFieldCore objects) if the preventEntityFieldPopulation flag passed to the constructor of this factory was set to true.</remarks>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The hierarchy fields are looked up by the literal name "TrusteeEntity". Renaming the
			' entity without updating this string breaks the lookup at run time, not at compile
			' time.
			Return New EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("TrusteeEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function

	End Class
End Namespace
