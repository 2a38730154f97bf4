' Supplies the relation definitions for the letter template entity by extending TemplateRelations
' and overriding three of its relation properties, each of which builds a link keyed on this
' entity's Templateid. GetAllRelations hands back the base class list unchanged. The sub-type and
' super-type lookups report no relation.
Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
    Public Class LettertemplateRelations
        Inherits TemplateRelations

        ''' <summary>
        ''' Adds nothing to the list from TemplateRelations, so the result is exactly what the base
        ''' method builds.
        ''' </summary>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()

            Return toReturn
        End Function


        Public Overrides ReadOnly Property LetterscheduleEntityUsingLettertemplate() As IEntityRelation
            Get
                ' Each read builds a new relation object, so a caller that changes the returned
                ' relation does not affect later reads. OneToOne with True puts the letter
                ' template on the primary key side: a template with Templateid 5 pairs with the
                ' letter schedule whose Lettertemplate field is 5.
                Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Letterschedule", True)

                relation.AddEntityFieldPair(LettertemplateFields.Templateid, LetterscheduleFields.Lettertemplate)
                ' The True flag goes with this entity and False with the related one, the same
                ' pairing the constructor's third argument sets up.
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LettertemplateEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", False)
                Return relation
            End Get
        End Property

        Public Overrides ReadOnly Property MailcampaignletterEntityUsingLettertemplate() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Mailcampaignletter", True)

                relation.AddEntityFieldPair(LettertemplateFields.Templateid, MailcampaignletterFields.Lettertemplate)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LettertemplateEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", False)
                Return relation
            End Get
        End Property

        Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
            Get
                ' Pairs Templateid with DocumentFields.Documentid, so a document matches only when
                ' its Documentid equals the template's Templateid. Declared OneToMany, one
                ' template may match several document rows.
                Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Document", True)

                relation.AddEntityFieldPair(LettertemplateFields.Templateid, DocumentFields.Documentid)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LettertemplateEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing for every name, including Nothing or an unknown one, so no sub-type
        ''' relation is reported.
        ''' </summary>
        Public Overrides Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns Nothing even though the class inherits TemplateRelations, so callers get no
        ''' super-type link from here.
        ''' </summary>
        Public Overrides Function GetSuperTypeRelation() As IEntityRelation
            Return Nothing
        End Function
    End Class
End Namespace
