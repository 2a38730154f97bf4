Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses

	 ' __LLBLGENPRO_USER_CODE_REGION_START AdditionalUsingStatements
	 ' __LLBLGENPRO_USER_CODE_REGION_END

	''' <summary>
	''' Implements the relations factory for the entity: Material. </summary>
	Public Class MaterialRelations
		
#Region "Class Member Declarations"
		
#End Region
	
		''' <summary> CTor</summary>
		Public Sub New()
	
		End Sub


		''' <summary> Creates the relations collection to all other entities to which this entity has a relation of type 1:n.</summary>
		''' <returns>List with the relations of this entity and other entities.</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Builds a new list on every call, so a caller can change the returned list without
			' affecting later calls. The order follows the properties below.
			Dim toReturn As New System.Collections.Generic.List(Of IEntityRelation)
			toReturn.Add(Me.MaterialpictureEntityUsingMaterial)
			toReturn.Add(Me.RepairmaterialEntityUsingMaterial)
			toReturn.Add(Me.SuppliermaterialEntityUsingMaterial)	
			return toReturn
		End Function

#Region "Create Relation Objects"

		''' <summary> Creates the relation Material 1:n Materialpicture using the relation between the entities: Material and Materialpicture. </summary>
		Public Overridable ReadOnly Property MaterialpictureEntityUsingMaterial() As IEntityRelation
			Get
				' Every access creates a new relation object. True marks Material as the
				' primary-key side of this 1:n link.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Materialpicture", True)

				' The primary-key field comes first and the foreign-key field second. A Material
				' with Materialid 7 links to every Materialpicture whose Material field is 7.
				relation.AddEntityFieldPair(MaterialFields.Materialid, MaterialpictureFields.Material)

				' True goes with this factory's own entity and False with the other end. Every
				' relation in these factories follows that rule.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MaterialEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MaterialpictureEntity", False)

			    Return relation
			End Get
		End Property

		''' <summary> Creates the relation Material 1:n Repairmaterial using the relation between the entities: Material and Repairmaterial. </summary>
		Public Overridable ReadOnly Property RepairmaterialEntityUsingMaterial() As IEntityRelation
			Get
				' This has the same shape as the picture relation: Repairmaterial rows hold the
				' Materialid in their Material field.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repairmaterial", True)

				relation.AddEntityFieldPair(MaterialFields.Materialid, RepairmaterialFields.Material)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MaterialEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairmaterialEntity", False)

			    Return relation
			End Get
		End Property

		''' <summary> Creates the relation Material 1:n Suppliermaterial using the relation between the entities: Material and Suppliermaterial. </summary>
		Public Overridable ReadOnly Property SuppliermaterialEntityUsingMaterial() As IEntityRelation
			Get
				' Suppliermaterial rows point back to Material the same way, through their
				' Material field.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Suppliermaterial", True)

				relation.AddEntityFieldPair(MaterialFields.Materialid, SuppliermaterialFields.Material)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MaterialEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SuppliermaterialEntity", False)

			    Return relation
			End Get
		End Property

#End Region
	
#Region "Get Methods for sub type relations"

		''' <summary>Returns the correct relation to a subtype if the provided name is known. If not, Nothing is returned.</summary>
		''' <returns>IEntityRelation instance which represents the relation between this type and subtype.</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function
		
		''' <summary>
		''' Always returns Nothing. No supertype relation is defined for Material.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

#End Region

#Region "Included code"

#End Region

	End Class
End Namespace
