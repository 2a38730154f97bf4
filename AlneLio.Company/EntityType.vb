''' <summary>
''' Lists the two entities, in the order PersistenceInfoProviderCore registers their mappings.
''' </summary>
Public Enum EntityType
    CustomerEntity
    ModuleEntity
End Enum
