Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Namespace RelationClasses

    ''' <summary>
    ''' Implements the relations factory for the entity: Buyerarea. </summary>
    Public Class BuyerareaRelations

        Public Sub New()

        End Sub


        ''' <summary>
        ''' There is no base class, so the list starts empty and holds exactly the two many-to-one
        ''' links. Each call returns a new list that a caller may extend.
        ''' </summary>
        Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)()

            toReturn.Add(Me.AreaEntityUsingArea)
            toReturn.Add(Me.BuyercriteriaEntityUsingBuyercriteria)

            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between BuyerareaEntity and AreaEntity over the m:1 relation they have, using the relation between the fields: Buyerarea.Area - Area.Areaid</summary>
        Public Overridable ReadOnly Property AreaEntityUsingArea() As IEntityRelation
            Get
                ' Buyerarea holds both foreign keys, Area and Buyercriteria, so each row ties one
                ' criteria record to one area.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Area_", False)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.AreaFields.Areaid, AlneLio.RealEstate.Data.HelperClasses.BuyerareaFields.Area)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", False)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerareaEntity", True)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BuyerareaEntity and BuyercriteriaEntity over the m:1 relation they have, using the relation between the fields: Buyerarea.Buyercriteria - Buyercriteria.Buyercriteriaid</summary>
        Public Overridable ReadOnly Property BuyercriteriaEntityUsingBuyercriteria() As IEntityRelation
            Get
                ' This is the reverse of BuyercriteriaRelations.BuyerareaEntityUsingBuyercriteria.
                ' Both pair Buyercriteria.Buyercriteriaid with Buyerarea.Buyercriteria, so change
                ' them together.
                Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Buyercriteria_", False)
                toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BuyercriteriaFields.Buyercriteriaid, AlneLio.RealEstate.Data.HelperClasses.BuyerareaFields.Buyercriteria)
                toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", False)
                toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerareaEntity", True)
                Return toReturn
            End Get
        End Property

        ''' <summary>Returns the relation object related to the entity type passed in, which is a subtype of this entity type.</summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            Return Nothing
        End Function

        ''' <summary>Returns the relation object which connects this entity type with its supertype.</summary>
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' No supertype relation is defined. Callers get Nothing and must not build a supertype
            ' join from it.
            Return Nothing
        End Function

#End Region

    End Class

End Namespace
