Imports AlneLio.Company.HelperClasses

Namespace FactoryClasses
    ''' <summary>Base Factory class which implements IEntityFactory2</summary>
    <Serializable()> _
    Public Class EntityFactoryBase2
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCore2

        ''' <summary>
        ''' Entity name used as the key for every inheritance lookup. It must match the name the
        ''' entity passes to its base constructor, for example "ModuleEntity".
        ''' </summary>
        Private _entityName As String
        Private _typeOfEntity As AlneLio.Company.EntityType

        ''' <summary>CTor</summary>
        ''' <param name="entityName">Name of the entity.</param>
        ''' <param name="typeOfEntity">The type of entity.</param>
        Public Sub New(ByVal entityName As String, ByVal typeOfEntity As AlneLio.Company.EntityType)
            MyBase.New()
            _entityName = entityName
            _typeOfEntity = typeOfEntity
        End Sub

	    ''' <summary>Creates an instance of the entity this factory produces.</summary>
	    ''' <param name="entityTypeValue">The type value of the entity to create an instance for.</param>
	    ''' <returns>the requested entity object ready for usage.</returns>
	    Public Overrides Function CreateEntityFromEntityTypeValue(ByVal entityTypeValue As Integer) As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
            ' Creates the entity from the type value passed in, not from this factory's own type.
            Return GeneralEntityFactory.Create(CType(entityTypeValue, AlneLio.Company.EntityType))
    	End Function

	    ''' <summary>Creates a new fields object for this entity, used for inheritance.</summary>
	    ''' <returns>IEntityFields2 implementation</returns>
        Public Overrides Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2
            ' Fields are created for this factory's own entity type.
            Return AlneLio.Company.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(_typeOfEntity)
		End Function

	    ''' <summary>Creates the hierarchy relations for the entity of this factory.</summary>
	    ''' <returns>The relations of the inheritance hierarchy.</returns>
        Public Overrides Function CreateHierarchyRelations() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection
            Return InheritanceInfoProviderSingleton.GetInstance().GetHierarchyRelations(Me._entityName)
	    End Function

	    ''' <summary>Create a entity factory object of the inheritance hierarchy by the typed fields passed in for the entity and return it. If the entity has sub types, the fields of the subtypes are obtained through the typed fields of the entity passed in and the correct factory object for the related entity is returned.<br/> 
	    ''' If the type of entity has no subtype, or the entity value passed in indicates particular type, it directly returns the factory for the entity type indicated.</summary>
	    ''' <returns>the correct entity factory</returns>
        Public Overrides Function GetEntityFactory(ByVal fieldValues() As Object, ByVal entityFieldStartIndexesPerEntity As Dictionary(Of String, Integer)) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2
            Dim factory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2 = DirectCast(InheritanceInfoProviderSingleton.GetInstance().GetEntityFactory(_entityName, fieldValues, entityFieldStartIndexesPerEntity), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2)
            ' When the inheritance info yields no factory, as for a type without subtypes, this
            ' factory is used.
            If factory Is Nothing Then
                factory = Me
            End If
            Return factory
		End Function

        ''' <summary>Gets the filter expression for the type filter for the current type, so for the type of entity produced by this factory. The prefilter is optional and especially useful for deeper hierarchies where it will select the branch the current type is a part of.</summary>
        ''' <param name="negate">When set to true, the negated filter is produced, otherwise the normal filter</param>
        ''' <returns>IPredicateExpression to use as a filter in queries.</returns>
        Public Overrides Function GetEntityTypeFilter(ByVal negate As Boolean) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
            Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter(_entityName, negate)
	    End Function

        Public Overrides ReadOnly Property ForEntityName() As String
	        Get
		        Return _entityName
  	        End Get
        End Property
    End Class

	''' <summary>CustomerEntity Factory </summary>
	<Serializable()> _
	Public Class CustomerEntityFactory
		Inherits EntityFactoryBase2
        ''' <summary>CTor</summary>
        Public Sub New()
            ' The name and the type value must describe the same entity, because the name is the
            ' key for inheritance lookups.
            MyBase.New("CustomerEntity", AlneLio.Company.EntityType.CustomerEntity)
		End Sub
		''' <summary>Factory method which produces a new empty entity object</summary>
		''' <returns>A new CustomerEntity</returns>
		Public Overrides Function Create() As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
			Return New AlneLio.Company.EntityClasses.CustomerEntity()
		End Function

        ''' <summary>Factory method which produces a new empty entity object with the entity fields object specified used as the fields for the entity object.</summary>
        ''' <param name="fields">IEntityFields2 object to use as the fields for the new entity object.</param>
        ''' <returns>A new CustomerEntity</returns>
        Public Overrides Function Create(ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2) As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
            Return New AlneLio.Company.EntityClasses.CustomerEntity(fields)
		End Function
	End Class

	''' <summary>ModuleEntity Factory </summary>
	<Serializable()> _
	Public Class ModuleEntityFactory
		Inherits EntityFactoryBase2
        ''' <summary>CTor</summary>
        Public Sub New()
            ' The name and the type value must describe the same entity, because the name is the
            ' key for inheritance lookups.
            MyBase.New("ModuleEntity", AlneLio.Company.EntityType.ModuleEntity)
		End Sub
		''' <summary>Factory method which produces a new empty entity object</summary>
		''' <returns>A new ModuleEntity</returns>
		Public Overrides Function Create() As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
			Return New AlneLio.Company.EntityClasses.ModuleEntity()
		End Function

        ''' <summary>Factory method which produces a new empty entity object with the entity fields object specified used as the fields for the entity object.</summary>
        ''' <param name="fields">IEntityFields2 object to use as the fields for the new entity object.</param>
        ''' <returns>A new ModuleEntity</returns>
        Public Overrides Function Create(ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2) As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
            ' Uses the constructor that keeps the given fields object instead of creating a new
            ' one.
            Return New AlneLio.Company.EntityClasses.ModuleEntity(fields)
		End Function
	End Class

End Namespace
