Imports System
Imports System.Collections.Generic
Imports System.Reflection
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.Company.FactoryClasses
Imports AlneLio.Company.HelperClasses

Namespace RelationClasses
''' <summary>
''' Provides the relations of the entity Customer.
''' </summary>
public	class CustomerRelations 
	''' <summary>CTor</summary>
	Public Sub New() 
	End Sub

	''' <summary>Returns all IEntityRelation objects of this entity. Creates every time a new set of objects. </summary>
	''' <returns>a list of IEntityRelation objects</returns>
	Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
		' Each call yields new relation objects, because the property below constructs one per
		' access.
		Dim toReturn As New List(Of IEntityRelation)()
		toReturn.Add(ModuleEntityUsingEmail)
		Return toReturn
	End Function

	''' <summary>Returns a new IEntityRelation object, representing a relation to the target entity to join.</summary>
	''' <returns>IEntityRelation object</returns>
 	''' <remarks>target Entity Type is Module</remarks>
	Public Overridable ReadOnly Property ModuleEntityUsingEmail() As IEntityRelation
		Get
			' From this side the relation is declared one-to-one, with Customer as the start
			' entity; "Module" is the name the related entity is mapped under.
			Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Module", True)
			' The primary-key side field comes first and the foreign-key side field second;
			' ModuleRelations keeps the same order.
			toReturn.AddEntityFieldPair(CustomerFields.Email, ModuleFields.Email)

			toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", True)
			toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ModuleEntity", False)
			return toReturn
		End Get	   
	End Property

	Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
		' Always Nothing; the argument is not consulted.
		Return Nothing
	End Function

	Public Overridable Function GetSuperTypeRelation() As IEntityRelation
		' Always Nothing.
		Return Nothing
    End Function
End Class
End Namespace
