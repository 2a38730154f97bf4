Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace FactoryClasses		
	''' <summary>Base class for entity specific factory classes. Has a default implementation for the methods which are type hierarchy aware. </summary>
	<Serializable()> _
	Public Class EntityFactoryBase2
		Inherits EntityFactoryCore2

		#Region "Class Member Declarations"
		''' <summary>
		''' Lookup key for the inheritance information; it must match the entity's name there
		''' exactly.
		''' </summary>
		private _entityName as String
		''' <summary>
		''' Selects the field layout built in CreateFields.
		''' </summary>
		private _typeOfEntity as EntityType
		#End Region
	
		''' <summary> CTor.</summary>
		''' <param name="entityName"></param>
		''' <param name="typeOfEntity"></param>
		Public Sub New(ByVal entityName as String, ByVal typeOfEntity As EntityType)
			' Name and type are stored once and never changed. Every factory below passes a pair
			' naming the same entity.
			MyBase.New()
			_entityName = entityName
			_typeOfEntity = typeOfEntity
		End Sub

		''' <summary>Creates the entity based on the type indicated by the passed in parameter.</summary>
		''' <param name="entityTypeValue">The entity type value.</param>
		''' <returns>The newly instantiated entity by enumeration value.</returns>
		Public Overrides Function CreateEntityFromEntityTypeValue(ByVal entityTypeValue As Integer) As IEntity2
			' The cast accepts any integer. What a value with no enum member produces is left to
			' GeneralEntityFactory.
			return GeneralEntityFactory.Create(CType(entityTypeValue, EntityType))
		End Function


		''' <summary>
		''' Creates a new entity fields object for the entity this factory is for, and returns it
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateFields() As IEntityFields2
			' Built from the stored type, not the name. The pair must therefore agree, or fields
			' of one entity would be created under another's name.
			Return EntityFieldsFactory.CreateEntityFieldsObject(_typeOfEntity)
		End Function

		''' <summary>
		''' Creates a new relation collection object holding the hierarchy related relations for the entity this factory is for, and returns it
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyRelations() As IRelationCollection
			' The relations are looked up by name, not by type.
			Return InheritanceInfoProviderSingleton.GetInstance().GetHierarchyRelations(_entityName)
		End Function


		''' <summary>
		''' Gets the new factory of the subtype with name specified. The requested EntityFactory has to be assignable
		''' to this EntityFactory instance. If not, the resolve will fail and consequently result in a linear supertype
		''' resolve. Will return this EntityFactory instance itself if no entityFactory for a subtype is found in the
		''' inheritancetree.
		''' </summary>
		''' <param name="fieldValues">The field values to base the resolve of the typehierarchy on, which are read from the data source.</param>
		''' <param name="entityFieldStartIndexesPerEntity">Dictionary with per fieldname the start index value.</param>
		''' <returns>the requested entity factory or, if not found, this entityfactory instance.</returns>
		Public Overrides Function GetEntityFactory(ByVal fieldValues() As Object, ByVal entityFieldStartIndexesPerEntity As Dictionary(Of String, Integer)) As IEntityFactory2
			' Try to resolve the entity factory
			Dim actualFactory As IEntityFactory2 = CType(InheritanceInfoProviderSingleton.GetInstance().GetEntityFactory(_entityName, fieldValues, entityFieldStartIndexesPerEntity),IEntityFactory2)
			' When the row values resolve to no subtype factory, the row is built as this
			' factory's own entity type.
			if (actualFactory Is Nothing) Then
				' Not found, return ourself
				actualFactory = Me
			End If
			Return actualFactory
		End Function

		
		Public Overrides Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' The filter is looked up by name. With negate True it selects rows not of this type.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter(_entityName, negate)
		End Function

		''' <summary>
		''' The name of the Entity this Factory is for. Also used for inheritance resolving, so should be the name
		''' of the entity in the LLBLGen Pro project.
		''' </summary>
		Public Overrides ReadOnly Property ForEntityName() as String
			Get
				' The same string given to the constructor.
				return _entityName
			End Get
		End Property
	End Class

	''' <summary>Factory to create new, empty ActivationEntity objects.</summary>
	<Serializable()> Public Class ActivationEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' This name and type pair drives every inherited method. There is no
			' CreateHierarchyFields override here, so that behaviour comes from the base types.
			MyBase.New("ActivationEntity", EntityType.ActivationEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			' Returns a new instance on every call; nothing is cached or shared between calls.
			Dim toReturn as IEntity2 = New ActivationEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			' The entity takes the passed fields object; the factory adds no values of its own.
			Dim toReturn as IEntity2 = New ActivationEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function
	End Class
	
	''' <summary>Factory to create new, empty AgentEntity objects.</summary>
	<Serializable()> Public Class AgentEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' If the entity is renamed, the string and the enum member must change together.
			MyBase.New("AgentEntity", EntityType.AgentEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New AgentEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New AgentEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Creates a new entity fields object which contains all the fields of entities of the hierarchy of this entity. Only useful for entities which are in
		''' an inheritance hierarchy. Hierarchy fields are always of type Inheritance.Target
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Combines the fields of the whole AgentEntity hierarchy using the shared inheritance
			' provider. The string must equal the name passed to the constructor.
			Return new EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("AgentEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class
	
	''' <summary>Factory to create new, empty AppinfoEntity objects.</summary>
	<Serializable()> Public Class AppinfoEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("AppinfoEntity", EntityType.AppinfoEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New AppinfoEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New AppinfoEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function
	End Class
	
	''' <summary>Factory to create new, empty AreaEntity objects.</summary>
	<Serializable()> Public Class AreaEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' No hierarchy fields override here, unlike the factories on either side.
			MyBase.New("AreaEntity", EntityType.AreaEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New AreaEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New AreaEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function
	End Class
	
	''' <summary>Factory to create new, empty AreacostestimateEntity objects.</summary>
	<Serializable()> Public Class AreacostestimateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' The string is the inheritance lookup key, and the enum member selects the field
			' layout.
			MyBase.New("AreacostestimateEntity", EntityType.AreacostestimateEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New AreacostestimateEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New AreacostestimateEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Creates a new entity fields object which contains all the fields of entities of the hierarchy of this entity. Only useful for entities which are in
		''' an inheritance hierarchy. Hierarchy fields are always of type Inheritance.Target
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Hierarchy lookup by the same name given to the constructor; a mismatch would return
			' another entity's fields.
			Return new EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("AreacostestimateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class
	
	''' <summary>Factory to create new, empty ArearepairestimateEntity objects.</summary>
	<Serializable()> Public Class ArearepairestimateEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' Name and type must describe the same entity.
			MyBase.New("ArearepairestimateEntity", EntityType.ArearepairestimateEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New ArearepairestimateEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New ArearepairestimateEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Creates a new entity fields object which contains all the fields of entities of the hierarchy of this entity. Only useful for entities which are in
		''' an inheritance hierarchy. Hierarchy fields are always of type Inheritance.Target
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Fields for every type in the ArearepairestimateEntity hierarchy, not just this one.
			Return new EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("ArearepairestimateEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class
	
	''' <summary>Factory to create new, empty BirdogEntity objects.</summary>
	<Serializable()> Public Class BirdogEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' The string is kept exactly as the entity is named, since it is the key for
			' inheritance lookups.
			MyBase.New("BirdogEntity", EntityType.BirdogEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New BirdogEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New BirdogEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Creates a new entity fields object which contains all the fields of entities of the hierarchy of this entity. Only useful for entities which are in
		''' an inheritance hierarchy. Hierarchy fields are always of type Inheritance.Target
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' The name must match the constructor's, as in the other hierarchy overrides.
			Return new EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("BirdogEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class
	
	''' <summary>Factory to create new, empty BuyerEntity objects.</summary>
	<Serializable()> Public Class BuyerEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' Both values feed the base class: the name for inheritance lookups, the type for the
			' field layout.
			MyBase.New("BuyerEntity", EntityType.BuyerEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New BuyerEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New BuyerEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Creates a new entity fields object which contains all the fields of entities of the hierarchy of this entity. Only useful for entities which are in
		''' an inheritance hierarchy. Hierarchy fields are always of type Inheritance.Target
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Combines all fields of the BuyerEntity hierarchy under one fields object.
			Return new EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("BuyerEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class
	
	''' <summary>Factory to create new, empty BuyerareaEntity objects.</summary>
	<Serializable()> Public Class BuyerareaEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' No hierarchy fields override, so this factory relies on the base types for that
			' call.
			MyBase.New("BuyerareaEntity", EntityType.BuyerareaEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New BuyerareaEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New BuyerareaEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function
	End Class
	
	''' <summary>Factory to create new, empty BuyerChartEntity objects.</summary>
	<Serializable()> Public Class BuyerChartEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' The name string and enum member must stay paired for this entity.
			MyBase.New("BuyerChartEntity", EntityType.BuyerChartEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New BuyerChartEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New BuyerChartEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Creates a new entity fields object which contains all the fields of entities of the hierarchy of this entity. Only useful for entities which are in
		''' an inheritance hierarchy. Hierarchy fields are always of type Inheritance.Target
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Uses the same name as the constructor to fetch the hierarchy fields.
			Return new EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("BuyerChartEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class
	
	''' <summary>Factory to create new, empty BuyercriteriaEntity objects.</summary>
	<Serializable()> Public Class BuyercriteriaEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' The pair passed here decides both the field layout and the name used for subtype
			' resolution.
			MyBase.New("BuyercriteriaEntity", EntityType.BuyercriteriaEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New BuyercriteriaEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New BuyercriteriaEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Creates a new entity fields object which contains all the fields of entities of the hierarchy of this entity. Only useful for entities which are in
		''' an inheritance hierarchy. Hierarchy fields are always of type Inheritance.Target
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Returns all fields of the hierarchy rooted by name at BuyercriteriaEntity.
			Return new EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("BuyercriteriaEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class
	
	''' <summary>Factory to create new, empty BuyerofferEntity objects.</summary>
	<Serializable()> Public Class BuyerofferEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' The string must match the entity name in the inheritance information.
			MyBase.New("BuyerofferEntity", EntityType.BuyerofferEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New BuyerofferEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New BuyerofferEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Creates a new entity fields object which contains all the fields of entities of the hierarchy of this entity. Only useful for entities which are in
		''' an inheritance hierarchy. Hierarchy fields are always of type Inheritance.Target
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Hierarchy fields are looked up by the constructor's name string.
			Return new EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("BuyerofferEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class
	
	''' <summary>Factory to create new, empty BuyerReportEntity objects.</summary>
	<Serializable()> Public Class BuyerReportEntityFactory
		Inherits EntityFactoryBase2

		''' <summary> CTor</summary>
		Public Sub New()
			' Name and type identify BuyerReportEntity for every inherited lookup.
			MyBase.New("BuyerReportEntity", EntityType.BuyerReportEntity)
		End Sub
		''' <summary>Create a new, empty entity.</summary>
		''' <returns>A new, empty entity.</returns>
		Public Overrides Function Create() As IEntity2
			Dim toReturn as IEntity2 = New BuyerReportEntity()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Create a new entity using the entityFields object to initialize the fields of the new entity.</summary>
		''' <param name="fields">IEntityFields2 which contains the field values for the new entity.</param>
		''' <returns>A new entity with the values of the passed in fields</returns>
		Public Overrides Function Create(ByVal fields As IEntityFields2) As IEntity2
			Dim toReturn as IEntity2 = New BuyerReportEntity(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START CreateNewEntityUsingFields
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Creates a new entity fields object which contains all the fields of entities of the hierarchy of this entity. Only useful for entities which are in
		''' an inheritance hierarchy. Hierarchy fields are always of type Inheritance.Target
		''' </summary>
		''' <returns></returns>
		Public Overrides Function CreateHierarchyFields() As IEntityFields2
			' Combines the fields of every type in the BuyerReportEntity hierarchy.
			Return new EntityFields2(InheritanceInfoProviderSingleton.GetInstance().GetHierarchyFields("BuyerReportEntity"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Function
	End Class
	
End namespace
