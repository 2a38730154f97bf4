Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Letterschedule. </summary>
	Public Class LetterscheduleRelations
		 '__LLBLGENPRO_USER_CODE_REGION_START ClassMembers
		 '__LLBLGENPRO_USER_CODE_REGION_END
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
        ''' <summary>Gets all relations of the LetterscheduleEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' A schedule sits between a campaign and its recipients. It has one relation down to
            ' recipients and two up, to campaign and template.
            Dim toReturn As New List(Of IEntityRelation)()
            toReturn.Add(Me.LetterrecipientEntityUsingLetterschedule)
            toReturn.Add(Me.LettercampaignEntityUsingLettercampaign)
            toReturn.Add(Me.TemplateEntityUsingLettertemplate)

            Return toReturn
        End Function

		 '__LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		 '__LLBLGENPRO_USER_CODE_REGION_END
        #Region "Class Property Declarations"

		''' <summary>
		''' One schedule, many recipients. This mirrors
		''' LetterrecipientRelations.LetterscheduleEntityUsingLetterschedule, so keep the pair
		''' Letterscheduleid to Letterschedule the same in both.
		''' </summary>
		Public Overridable ReadOnly Property LetterrecipientEntityUsingLetterschedule() As IEntityRelation
			Get
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterrecipient", True)
				toReturn.AddEntityFieldPair(LetterscheduleFields.Letterscheduleid, LetterrecipientFields.Letterschedule)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)


	            Return toReturn
	        End Get
		End Property

		''' <summary>
		''' Many schedules per campaign. Lettercampaign_ keeps the navigator apart from the field
		''' LetterscheduleFields.Lettercampaign.
		''' </summary>
		Public Overridable ReadOnly Property LettercampaignEntityUsingLettercampaign() As IEntityRelation
			Get
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Lettercampaign_", False)
				toReturn.AddEntityFieldPair(LettercampaignFields.Lettercampaignid, LetterscheduleFields.Lettercampaign)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LettercampaignEntity", False)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", True)


	            Return toReturn
	        End Get
		End Property

		''' <summary>
		''' Lettertemplate holds a Templateid, and the schedule is the foreign-key side, hence the
		''' False start flag. The mapped name needs no underscore because the field is
		''' Lettertemplate, not Template.
		''' </summary>
		Public Overridable ReadOnly Property TemplateEntityUsingLettertemplate() As IEntityRelation
			Get
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Template", False)
				toReturn.AddEntityFieldPair(TemplateFields.Templateid, LetterscheduleFields.Lettertemplate)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TemplateEntity", False)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", True)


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
			' Letterschedule takes no part in inheritance, so both inheritance relations are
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
