Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports System
Imports System.Collections.Generic


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Purchasetemplate. </summary>
	Public Class PurchasetemplateRelations
		Inherits TemplateRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates and returns all EntityRelation objects which have an PK-FK relationship between the entities: . </summary>
		Public Overrides Function [GetAllRelations]() As List(Of IEntityRelation)
			' No relations of its own are added here. The three properties below replace the base
			' versions instead.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Letterschedule and Purchasetemplate</summary>
		Public Overrides ReadOnly Property LetterscheduleEntityUsingLettertemplate() As IEntityRelation
			Get
				' Overridden so the PK side is Purchasetemplate's own Templateid field and
				' inheritance info, not the base type's.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Letterschedule", True)
				toReturn.AddEntityFieldPair(PurchasetemplateFields.Templateid, LetterscheduleFields.Lettertemplate)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchasetemplateEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Mailcampaignletter and Purchasetemplate</summary>
		Public Overrides ReadOnly Property MailcampaignletterEntityUsingLettertemplate() As IEntityRelation
			Get
				' Many campaign letters can point at one template through Lettertemplate, the same
				' field name that Letterschedule uses.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Mailcampaignletter", True)
				toReturn.AddEntityFieldPair(PurchasetemplateFields.Templateid, MailcampaignletterFields.Lettertemplate)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchasetemplateEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Purchasetemplate and Document</summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' OneToOne on matching keys, with the template on the PK side. Template 42 joins
				' the Document row with Documentid 42.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Document", True)
				toReturn.AddEntityFieldPair(PurchasetemplateFields.Templateid, DocumentFields.Documentid)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchasetemplateEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Entityname and the specified entity. The IEntityRelation object contains how the relation from Entityname to a subtype of Purchasetemplate must be established using the PredicateExpression path.</summary>
		''' <param name="subTypeEntityName">Entityname the relation has to be made with. Using Entityname, a subtype of Purchasetemplate has to be specified. </param>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always Nothing; the base version is not consulted.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, with is a relation from Entityname to the SuperTypes they inherit from.</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, even though this class derives from TemplateRelations.
			Return Nothing
		End Function

	End Class
End Namespace
