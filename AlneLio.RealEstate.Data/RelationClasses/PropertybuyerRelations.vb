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
	''' Implements the relations factory for the entity: Propertybuyer. </summary>
	Public Class PropertybuyerRelations
		
#Region "Class Member Declarations"
		
#End Region
	
		''' <summary> CTor</summary>
		Public Sub New()
	
		End Sub


		''' <summary> Creates the relations collection to all other entities to which this entity has a relation.</summary>
		''' <returns>List with the relations of this entity and other entities.</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Holds two m:1 links: Propertybuyer holds a foreign key to Buyer and one to Property.
			Dim toReturn As New System.Collections.Generic.List(Of IEntityRelation)
			toReturn.Add(Me.BuyerEntityUsingBuyer)
			toReturn.Add(Me.PropertyEntityUsingPropertyLead)	
			return toReturn
		End Function

#Region "Create Relation Objects"

		''' <summary> Creates the relation Propertybuyer m:1 Buyer using the relation between the entities: Propertybuyer and Buyer. </summary>
		Public Overridable ReadOnly Property BuyerEntityUsingBuyer() As IEntityRelation
			Get
				' False because Propertybuyer is the foreign-key side and Buyer holds the primary
				' key. Keep the mapped name "Buyer_" exactly, trailing underscore included.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Buyer_", False)

				' Many Propertybuyer rows can name one buyer, for example rows for two properties
				' that both have Buyer 4.
				relation.AddEntityFieldPair(BuyerFields.Buyerid, PropertybuyerFields.Buyer)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertybuyerEntity", True)

			    Return relation
			End Get
		End Property

		''' <summary> Creates the relation Propertybuyer m:1 Property using the relation between the entities: Propertybuyer and Property. </summary>
		Public Overridable ReadOnly Property PropertyEntityUsingPropertyLead() As IEntityRelation
			Get
				' The mapped name is "Property_" even though the property is named
				' PropertyEntityUsingPropertyLead.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Property_", False)

				' The field named PropertyLead holds a Propertyid from Property, not a
				' Propertylead key.
				relation.AddEntityFieldPair(PropertyFields.Propertyid, PropertybuyerFields.PropertyLead)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertybuyerEntity", True)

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
		''' Always returns Nothing.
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
