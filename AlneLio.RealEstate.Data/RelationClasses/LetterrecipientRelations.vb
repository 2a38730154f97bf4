Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Letterrecipient. </summary>
	Public Class LetterrecipientRelations
		 '__LLBLGENPRO_USER_CODE_REGION_START ClassMembers
		 '__LLBLGENPRO_USER_CODE_REGION_END
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
        ''' <summary>Gets all relations of the LetterrecipientEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' A new list on every call, so changing it does not affect later calls.
            Dim toReturn As New List(Of IEntityRelation)()
            toReturn.Add(Me.ContactEntityUsingContact)
            toReturn.Add(Me.LetterscheduleEntityUsingLetterschedule)

            Return toReturn
        End Function

		 '__LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		 '__LLBLGENPRO_USER_CODE_REGION_END
        #Region "Class Property Declarations"

		''' <summary>
		''' Many recipients per contact. The PK side is the general Contact entity, so a recipient
		''' can point at any contact; LenderRelations maps the reverse direction from Lender's own
		''' fields.
		''' </summary>
		Public Overridable ReadOnly Property ContactEntityUsingContact() As IEntityRelation
			Get
	            ' Contact_ differs from the foreign-key field LetterrecipientFields.Contact only
	            ' by the underscore; keep the two names distinct.
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Contact_", False)
				toReturn.AddEntityFieldPair(ContactFields.Contactid, LetterrecipientFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", True)


	            Return toReturn
	        End Get
		End Property

		''' <summary>
		''' This is the reverse of LetterscheduleRelations.LetterrecipientEntityUsingLetterschedule
		''' over the same field pair, so change both together.
		''' </summary>
		Public Overridable ReadOnly Property LetterscheduleEntityUsingLetterschedule() As IEntityRelation
			Get
	            ' Letterschedule_ keeps the navigator apart from the field
	            ' LetterrecipientFields.Letterschedule.
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Letterschedule_", False)
				toReturn.AddEntityFieldPair(LetterscheduleFields.Letterscheduleid, LetterrecipientFields.Letterschedule)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", False)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", True)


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
			' Letterrecipient takes no part in inheritance, so both inheritance relations are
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
