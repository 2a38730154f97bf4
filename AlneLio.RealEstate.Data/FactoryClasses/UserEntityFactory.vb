Option Strict Off
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace FactoryClasses
	''' <summary>Factory to create new, empty UserEntity objects.</summary>
	<Serializable()> _
	Public Class UserEntityFactory
		Inherits EntityFactoryBase2
		''' <summary>CTor</summary>
		Public Sub New()
			' The compiler checks the EntityType member but not the name string, so the two must
			' be kept in step by hand. This class does not override CreateHierarchyFields, so the
			' base class version applies.
			MyBase.New("UserEntity", EntityType.UserEntity)
		End Sub

		''' <summary>Creates a new, empty UserEntity object.</summary>
		''' <returns>A new, empty UserEntity object.</returns>
		Public Overrides Function Create() As IEntity2
			Return new UserEntity()
		End Function

		''' <summary>Creates a new, empty UserEntity object.</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		''' <returns>A new, empty UserEntity object.</returns>
		Public Overrides Function Create(fields As IEntityFields2) As IEntity2
			Return new UserEntity(fields)
		End Function

	End Class
End Namespace
