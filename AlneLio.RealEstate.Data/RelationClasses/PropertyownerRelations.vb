Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses


	''' <summary>Implements the relationships for the entity type 'Propertyowner'.</summary>
	Public Class PropertyownerRelations
		
		

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub


		''' <summary>Returns all related entities as list of IEntityRelation</summary>
		Public Overridable Function GetAllRelations() As Generic.List(Of IEntityRelation)
			' This class has no base class, so the list starts empty and holds only the two owner
			' relations.
			Dim toReturn As New Generic.List(Of IEntityRelation)
			toReturn.Add(Me.PropertyleadEntityUsingPropertyid)
			toReturn.Add(Me.SellerEntityUsingSeller)
			return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between PropertyownerEntity and PropertyleadEntity over the m:1 relation they have, using the relation between the fields: 
		''' Propertyowner.Propertyid - Propertylead.Propertyleadid
		''' </summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertyid() As IEntityRelation
			Get
				' This mirrors PropertyleadRelations.PropertyownerEntityUsingPropertyid. The third
				' argument is False because the owner holds the foreign key.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead", False)
				' Propertyowner.Propertyid is matched against Propertyleadid, not against
				' Property.Propertyid.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.PropertyownerFields.Propertyid)
				' The flags are reversed from the lead class: here the owner, whose relations
				' these are, gets True and the lead gets False.
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyownerEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between PropertyownerEntity and SellerEntity over the m:1 relation they have, using the relation between the fields: 
		''' Propertyowner.Seller - Seller_.Sellerid
		''' </summary>
		Public Overridable ReadOnly Property SellerEntityUsingSeller() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Seller_", False)
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.SellerFields.Sellerid, AlneLio.RealEstate.Data.HelperClasses.PropertyownerFields.Seller)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", False)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyownerEntity", True)
				return relation
			End Get
		End Property

#End Region

		''' <summary>Returns the relation to the subtype with the given name; Propertyowner has no subtypes</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always Nothing for any name, including Nothing.
			Return Nothing
		End Function

		''' <summary>Returns the relation to the supertype; Propertyowner has no supertype</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class

End Namespace
