Imports System
Imports System.Collections.Generic
Imports System.Reflection
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.Company.FactoryClasses
Imports AlneLio.Company.HelperClasses

Namespace RelationClasses
''' <summary>
''' Provides the relations of the entity Module.
''' </summary>
public	class ModuleRelations 
	''' <summary>CTor</summary>
	Public Sub New() 
	End Sub

	''' <summary>Returns all IEntityRelation objects of this entity. Creates every time a new set of objects. </summary>
	''' <returns>a list of IEntityRelation objects</returns>
	Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
		Dim toReturn As New List(Of IEntityRelation)()
		' Each call yields a new relation object, because the property below constructs one per
		' access.
		toReturn.Add(CustomerEntityUsingEmail)
		Return toReturn
	End Function

	''' <summary>Returns a new IEntityRelation object, representing a relation to the target entity to join.</summary>
	''' <returns>IEntityRelation object</returns>
	''' <remarks>target Entity Type is Customer</remarks>
	Public Overridable ReadOnly Property CustomerEntityUsingEmail() As IEntityRelation
		Get
			' Declared many-to-one from this side, while CustomerRelations declares the reverse as
			' one-to-one; "Customer" is the mapped name.
			Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Customer", False)
			' The Customer.Email field stays first and Module.Email second, even though Module
			' starts this relation.
			toReturn.AddEntityFieldPair(CustomerFields.Email, ModuleFields.Email)

			' The boolean arguments for the two sides are swapped compared with CustomerRelations,
			' following the change of start entity.
			toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", False)
			toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ModuleEntity", True)
			return toReturn
		End Get	   
	End Property

	Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
		' Always Nothing; the argument is not consulted.
		Return Nothing
	End Function

	Public Overridable Function GetSuperTypeRelation() As IEntityRelation
		Return Nothing
    End Function
End Class
End Namespace
