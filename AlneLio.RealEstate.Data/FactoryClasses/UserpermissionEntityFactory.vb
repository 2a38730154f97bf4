Option Strict Off
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace FactoryClasses
	''' <summary>Factory to create new, empty UserpermissionEntity objects.</summary>
	<Serializable()> _
	Public Class UserpermissionEntityFactory
		Inherits EntityFactoryBase2
		''' <summary>CTor</summary>
		Public Sub New()
			' The name string and the EntityType member must name the same entity, and only the
			' enum member is checked by the compiler. There is no CreateHierarchyFields override
			' here, so the base class version is used.
			MyBase.New("UserpermissionEntity", EntityType.UserpermissionEntity)
		End Sub

		''' <summary>Creates a new, empty UserpermissionEntity object.</summary>
		''' <returns>A new, empty UserpermissionEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			' A new UserpermissionEntity is built on every call.
			Return new UserpermissionEntity()
		End Function

		''' <summary>Creates a new, empty UserpermissionEntity object.</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		''' <returns>A new, empty UserpermissionEntity object.</returns>
		Public Overrides Function Create(fields As IEntityFields2) As IEntity2
			Return new UserpermissionEntity(fields)
		End Function

	End Class
End Namespace
