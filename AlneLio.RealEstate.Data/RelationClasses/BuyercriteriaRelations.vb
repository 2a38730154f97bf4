Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Namespace RelationClasses

    ''' <summary>
    ''' Implements the relations factory for the entity: Buyercriteria. </summary>
    Public Class BuyercriteriaRelations
        Inherits PropertyRelations
        Public Sub New()

        End Sub

        Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            ' Extends the property relation list with the two relations Property does not declare.
            ' The overridden property relations are not added here.
            Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()

            ' Keyed on Buyercriteriaid, while the overridden property relations key on Propertyid.
            toReturn.Add(Me.BuyerareaEntityUsingBuyercriteria)
            toReturn.Add(Me.BuyerEntityUsingBuyer)

            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between BuyercriteriaEntity and BuyerareaEntity over the 1:N relation they have, using the relation between the fields: Buyercriteria.Buyercriteriaid - Buyerarea.Buyercriteria</summary>
        Public Overridable ReadOnly Property BuyerareaEntityUsingBuyercriteria() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Buyerarea", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BuyercriteriaFields.Buyercriteriaid, AlneLio.RealEstate.Data.HelperClasses.BuyerareaFields.Buyercriteria)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerareaEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BuyercriteriaEntity and NoteEntity over the 1:N relation they have, using the relation between the fields: Buyercriteria.Propertyid - Note.Propertyid</summary>
        Public Overrides ReadOnly Property NoteEntityUsingPropertyid() As IEntityRelation
            Get
                ' Joins on Propertyid rather than Buyercriteriaid. The supertype link pairs
                ' Property.Propertyid with Buyercriteria.Buyercriteriaid, so criteria 7 is
                ' property row 7 and gets the notes with Note.Propertyid = 7.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Note", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BuyercriteriaFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.NoteFields.Propertyid)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BuyercriteriaEntity and PropertybuyerEntity over the 1:N relation they have, using the relation between the fields: Buyercriteria.Propertyid - Propertybuyer.PropertyLead</summary>
        Public Overrides ReadOnly Property PropertybuyerEntityUsingPropertyLead() As IEntityRelation
            Get
                ' The foreign key on Propertybuyer is PropertyLead, yet it is paired with
                ' Propertyid like the other property relations.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertybuyer", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BuyercriteriaFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.PropertybuyerFields.PropertyLead)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertybuyerEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BuyercriteriaEntity and PropertypictureEntity over the 1:N relation they have, using the relation between the fields: Buyercriteria.Propertyid - Propertypicture.Propertyid</summary>
        Public Overrides ReadOnly Property PropertypictureEntityUsingPropertyid() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertypicture", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BuyercriteriaFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.PropertypictureFields.Propertyid)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertypictureEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BuyercriteriaEntity and RepairEntity over the 1:N relation they have, using the relation between the fields: Buyercriteria.Propertyid - Repair.Propertylead</summary>
        Public Overrides ReadOnly Property RepairEntityUsingPropertylead() As IEntityRelation
            Get
                ' Repair's foreign key is Propertylead, paired with Propertyid as in the
                ' Propertybuyer relation.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repair", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BuyercriteriaFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.RepairFields.Propertylead)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BuyercriteriaEntity and AreaEntity over the m:1 relation they have, using the relation between the fields: Buyercriteria.Area - Area.Areaid</summary>
        Public Overrides ReadOnly Property AreaEntityUsingArea() As IEntityRelation
            Get
                ' Buyercriteria also reaches Area through Buyerarea. This relation uses the single
                ' Area field, so a join must pick the path it means.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Area_", False)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.AreaFields.Areaid, AlneLio.RealEstate.Data.HelperClasses.BuyercriteriaFields.Area)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", False)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", True)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BuyercriteriaEntity and BuyerEntity over the m:1 relation they have, using the relation between the fields: Buyercriteria.Buyer - Buyer.Buyerid</summary>
        Public Overridable ReadOnly Property BuyerEntityUsingBuyer() As IEntityRelation
            Get
                ' Many-to-one on Buyercriteria.Buyer, declared here and Overridable. As in every
                ' relation in this class, the inheritance flag is True only for Buyercriteria.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Buyer_", False)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BuyerFields.Buyerid, AlneLio.RealEstate.Data.HelperClasses.BuyercriteriaFields.Buyer)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", False)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", True)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BuyercriteriaEntity and its supertype PropertyEntity, using the relation between the fields: Property.Propertyid - Buyercriteria.Buyercriteriaid</summary>
        Friend ReadOnly Property RelationToSuperTypePropertyEntity() As IEntityRelation
            Get
                ' No inheritance info is attached. Keys are shared one to one, so property 7 and
                ' criteria 7 are the same record.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, False)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.BuyercriteriaFields.Buyercriteriaid)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns the relation object related to the entity type passed in, which is a subtype of this entity type.</summary>
        Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' No subtype relation is defined for Buyercriteria. Every name gets Nothing.
            Return Nothing
        End Function

        ''' <summary>Returns the relation object which connects this entity type with its supertype.</summary>
        Public Overrides Function GetSuperTypeRelation() As IEntityRelation
            ' Each call returns a new relation object.
            Return Me.RelationToSuperTypePropertyEntity
        End Function

#End Region

    End Class

End Namespace
