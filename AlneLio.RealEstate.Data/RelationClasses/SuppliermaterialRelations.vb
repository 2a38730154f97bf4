Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Suppliermaterial. </summary>
	Public Class SuppliermaterialRelations

		''' <summary>All relations of the type 'SuppliermaterialEntity' </summary>
		Public Overridable Function GetAllRelations() As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            ' A new list is built on each call, holding Material then Supplier in that order.
            ' Overriding classes can append to it.
            Dim toReturn As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = New Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
            toReturn.Add(Me.MaterialEntityUsingMaterial)
            toReturn.Add(Me.SupplierEntityUsingSupplier)
            Return toReturn
		End Function
        
		#Region "ManyToOne"
		''' <summary>Returns a new IEntityRelation object, between SuppliermaterialEntity and MaterialEntity over the m:1 relation they have, using the relation between the fields: Suppliermaterial.Material - Material_.Materialid</summary>
		Public Overridable ReadOnly Property MaterialEntityUsingMaterial() As IEntityRelation
			Get
				' The start-entity flag is False because the relation is read from
				' Suppliermaterial, the FK side. "Material_" is the mapped field name as it
				' stands.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Material_", False)
                ' Material's key comes first even though the relation starts at Suppliermaterial,
                ' because the pair is always PK field then FK field.
                relation.AddEntityFieldPair(MaterialFields.Materialid, SuppliermaterialFields.Material)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MaterialEntity", False)
                ' As in every relation here, True goes to the entity this class describes, here on
                ' the FK side.
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SuppliermaterialEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SuppliermaterialEntity and SupplierEntity over the m:1 relation they have, using the relation between the fields: Suppliermaterial.Supplier - Supplier_.Supplierid</summary>
		Public Overridable ReadOnly Property SupplierEntityUsingSupplier() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Supplier_", False)
                relation.AddEntityFieldPair(SupplierFields.Supplierid, SuppliermaterialFields.Supplier)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SuppliermaterialEntity", True)
				Return relation
			End Get
		End Property
        
		#End Region
	
		''' <summary>Returns Nothing: no subtype relation is defined for SuppliermaterialEntity. </summary>
		''' <param name="subTypeEntityName">Name of the subtype entity in the inheritance hierarchy to return the relation object for.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Returns Nothing for any name passed in.
			Return Nothing
		End Function

		''' <summary>Returns Nothing: SuppliermaterialEntity has no super type entity. </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Suppliermaterial has no base entity, so no supertype join is ever added.
			Return Nothing
		End Function

	End Class
End Namespace
