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
	''' Implements the relations factory for the entity: Propertycomparable. </summary>
	Public Class PropertycomparableRelations
		
#Region "Class Member Declarations"
		
#End Region
	
		''' <summary> CTor</summary>
		Public Sub New()
	
		End Sub


		''' <summary> Creates the relations collection to all other entities to which this entity has a relation.</summary>
		''' <returns>List with the relations of this entity and other entities.</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Holds two m:1 links, and Propertycomparable is the foreign-key side of both. A new
			' list is built on every call.
			Dim toReturn As New System.Collections.Generic.List(Of IEntityRelation)
			toReturn.Add(Me.ComparablepropertyEntityUsingComparableid)
			toReturn.Add(Me.PropertyleadEntityUsingPropertyid)	
			return toReturn
		End Function

#Region "Create Relation Objects"

		''' <summary> Creates the relation Propertycomparable m:1 Comparableproperty using the relation between the entities: Propertycomparable and Comparableproperty. </summary>
		Public Overridable ReadOnly Property ComparablepropertyEntityUsingComparableid() As IEntityRelation
			Get
				' The mapped name "Comparableproperty" has no trailing underscore, unlike most m:1
				' names in these factories; keep it unchanged.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Comparableproperty", False)

				' Comparableid holds a Comparablepropertyid. For example, Comparableid 15 joins
				' the comparable property whose key is 15.
				relation.AddEntityFieldPair(ComparablepropertyFields.Comparablepropertyid, PropertycomparableFields.Comparableid)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertycomparableEntity", True)

			    Return relation
			End Get
		End Property

		''' <summary> Creates the relation Propertycomparable m:1 Propertylead using the relation between the entities: Propertycomparable and Propertylead. </summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertyid() As IEntityRelation
			Get
				' False because Propertycomparable is the foreign-key side; Propertylead holds the
				' primary key.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead", False)

				' The field named Propertyid holds a Propertyleadid, not a Property key. Pairing
				' it with PropertyFields would join the wrong table.
				relation.AddEntityFieldPair(PropertyleadFields.Propertyleadid, PropertycomparableFields.Propertyid)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertycomparableEntity", True)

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
