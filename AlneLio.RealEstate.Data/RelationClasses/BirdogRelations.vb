Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Namespace RelationClasses

    ''' <summary>
    ''' Implements the relations factory for the entity: Birdog. </summary>
    Public Class BirdogRelations
        Inherits ContactRelations
        ''' <summary>
        ''' Nothing is set up here. Every relation is built fresh on each property read, so this
        ''' class holds no state and any two instances behave the same.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Starts from the contact relation list and appends only the Propertylead relation. The
        ''' overridden contact relations are not added here, so whether they appear depends on what
        ''' the base list holds.
        ''' </summary>
        Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()

            ' Propertylead is the only relation keyed on Birdogid rather than Contactid. Dropping
            ' this line removes it from the full relation set.
            toReturn.Add(Me.PropertyleadEntityUsingBirdog)

            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and BuyerofferEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - Buyeroffer.Contact</summary>
        Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As IEntityRelation
            Get
                ' Each getter returns a new object, so a caller can change the returned relation
                ' without affecting later reads. The key side is Birdog.Contactid, so joins start
                ' from the Birdog entity rather than Contact.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Buyeroffer", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.BuyerofferFields.Contact)
                ' In every relation of this class the inheritance flag is True for Birdog and
                ' False for the related entity, whichever side holds the key. Keep that pattern
                ' when adding relations.
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and CalllogEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - Calllog.Lien</summary>
        Public Overrides ReadOnly Property CalllogEntityUsingLien() As IEntityRelation
            Get
                ' Same shape as the Buyeroffer relation. The foreign key on Calllog is named Lien
                ' but is still paired with Contactid.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Calllog", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.CalllogFields.Lien)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and ContactlocationsEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - Contactlocations.Contact</summary>
        Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Contactlocations", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.ContactlocationsFields.Contact)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and ContactreminderEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - Contactreminder.Contact</summary>
        Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Contactreminder", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.ContactreminderFields.Contact)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and EmploymentEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - Employment.ContactId</summary>
        Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Employment", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.EmploymentFields.ContactId)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and FileEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - File.Contact</summary>
        Public Overrides ReadOnly Property FileEntityUsingContact() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "File", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.FileFields.Contact)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and LetterrecipientEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - Letterrecipient.Contact</summary>
        Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Letterrecipient", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.LetterrecipientFields.Contact)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and NoteEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - Note.Contact</summary>
        Public Overrides ReadOnly Property NoteEntityUsingContact() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Note", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.NoteFields.Contact)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and PropertyleadEntity over the 1:N relation they have, using the relation between the fields: Birdog.Birdogid - Propertylead.Birdog</summary>
        Public Overridable ReadOnly Property PropertyleadEntityUsingBirdog() As IEntityRelation
            Get
                ' Joins on Birdogid, not Contactid. The supertype link pairs Contact.Contactid
                ' with Birdog.Birdogid, so contact row 42 is the Birdog row 42, and that Birdog
                ' owns the leads with Propertylead.Birdog = 42. Declared Overridable so a derived
                ' relations class can replace it.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertylead", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Birdogid, AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Birdog)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and RepairbidEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - Repairbid.Contact</summary>
        Public Overrides ReadOnly Property RepairbidEntityUsingContact() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repairbid", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.RepairbidFields.Contact)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and ResidenceEntity over the 1:N relation they have, using the relation between the fields: Birdog.Contactid - Residence.Contact</summary>
        Public Overrides ReadOnly Property ResidenceEntityUsingContact() As IEntityRelation
            Get
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Residence", True)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.ResidenceFields.Contact)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and MarketingEntity over the m:1 relation they have, using the relation between the fields: Birdog.Marketing - Marketing.Marketingid</summary>
        Public Overrides ReadOnly Property MarketingEntityUsingMarketing() As IEntityRelation
            Get
                ' Many-to-one, so Birdog holds the foreign key. The field pair lists the key side,
                ' Marketing.Marketingid, first and Birdog.Marketing second. The third constructor
                ' argument is False here, where the 1:N relations pass True.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Marketing_", False)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.MarketingFields.Marketingid, AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Marketing)
                ' The flags follow the entity, not the key side. Birdog still gets True although
                ' it is the foreign-key side here.
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", True)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BirdogEntity and its supertype ContactEntity, using the relation between the fields: Contact.Contactid - Birdog.Birdogid</summary>
        Friend ReadOnly Property RelationToSuperTypeContactEntity() As IEntityRelation
            Get
                ' No inheritance info is attached, unlike the other relations. Keys are shared one
                ' to one: contact row 42 pairs with the Birdog row whose Birdogid is 42.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, False)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.ContactFields.Contactid, AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Birdogid)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns the relation object related to the entity type passed in, which is a subtype of this entity type.</summary>
        Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' No subtype relation is defined for Birdog. Every name, including Nothing or an
            ' unknown one, gets Nothing, so callers must check for it.
            Return Nothing
        End Function

        ''' <summary>Returns the relation object which connects this entity type with its supertype.</summary>
        Public Overrides Function GetSuperTypeRelation() As IEntityRelation
            ' Builds a new relation on each call through the Friend property, so the result can be
            ' altered without touching later calls.
            Return Me.RelationToSuperTypeContactEntity
        End Function

#End Region

    End Class

End Namespace
