Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Lettercampaign. </summary>
	Public Class LettercampaignRelations
		 '__LLBLGENPRO_USER_CODE_REGION_START ClassMembers
		 '__LLBLGENPRO_USER_CODE_REGION_END
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
        ''' <summary>Gets all relations of the LettercampaignEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' A new list on every call, so callers may add or remove items without affecting later
            ' calls.
            Dim toReturn As New List(Of IEntityRelation)()
            ' A campaign's only relation is to its schedules. An override of this method should
            ' start from MyBase to keep it.
            toReturn.Add(Me.LetterscheduleEntityUsingLettercampaign)

            Return toReturn
        End Function

		 '__LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		 '__LLBLGENPRO_USER_CODE_REGION_END
        #Region "Class Property Declarations"

		Public Overridable ReadOnly Property LetterscheduleEntityUsingLettercampaign() As IEntityRelation
			Get
	            ' One campaign to many schedules, with the campaign as start and PK side.
	            ' LetterscheduleRelations defines the reverse many-to-one over the same field
	            ' pair, so change both together.
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterschedule", True)
				toReturn.AddEntityFieldPair(LettercampaignFields.Lettercampaignid, LetterscheduleFields.Lettercampaign)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LettercampaignEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", False)


	            Return toReturn
	        End Get
	    End Property

		#End Region


		#Region "Custom Relation Functions"
		 '__LLBLGENPRO_USER_CODE_REGION_START CustomRelationFunctions
		 '__LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		#Region "Inheritance meta-data relation"
		''' <summary>Creates the relation object between the subtype entity and the supertype entity of the inheritance hierarchy.</summary>
		''' <returns>The relation between the subtype and the supertype entity of this inheritance hierarchy.</returns>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' Lettercampaign takes no part in inheritance, so both inheritance relations are
			' Nothing.
			Return Nothing
		End Function
		''' <summary>Creates the relation object between the supertype entity and the subtype entity of the inheritance hierarchy.</summary>
		''' <returns>The relation between the supertype and the subtype entity of this inheritance hierarchy.</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
		#End Region

	End Class


	End Namespace
