Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses


	''' <summary>Implements the relationships for the entity type 'Propertypicture'.</summary>
	Public Class PropertypictureRelations
		
		

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub


		''' <summary>Returns all related entities as list of IEntityRelation</summary>
		Public Overridable Function GetAllRelations() As Generic.List(Of IEntityRelation)
			' This class has no base list, so the only entry is the link to Property.
			Dim toReturn As New Generic.List(Of IEntityRelation)
			toReturn.Add(Me.PropertyEntityUsingPropertyid)
			return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between PropertypictureEntity and PropertyEntity over the m:1 relation they have, using the relation between the fields: 
		''' Propertypicture.Propertyid - Property_.Propertyid
		''' </summary>
		Public Overridable ReadOnly Property PropertyEntityUsingPropertyid() As IEntityRelation
			Get
				' Pictures link to Property itself, not to Propertylead. The lead class reaches
				' them through its inherited Propertyid.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Property_", False)
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.PropertypictureFields.Propertyid)
				' Property on the key side gets False and the picture gets True, as in the other
				' many-to-one relations here.
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", False)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertypictureEntity", True)
				return relation
			End Get
		End Property

#End Region

		''' <summary>Returns the relation to the subtype with the given name; Propertypicture has no subtypes</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>Returns the relation to the supertype; Propertypicture has no supertype</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class

End Namespace
