' Defines relation factories that tell the ORM support library how each entity joins to its
' related entities. Each relation property builds a new EntityRelation from four things: a
' relation type, a navigator name, the pair of key fields that forms the join, and inheritance
' info for both ends. GetAllRelations collects these relations into a list. Classes with a base
' factory start from the base list, and the three Shortsale classes build theirs from scratch.
' SellerRelations restates the contact-level relations on Seller fields and is the only class
' whose GetSuperTypeRelation returns something. No state is kept, since every property read
' constructs a fresh relation object.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

namespace RelationClasses
	''' <summary>implements the relations factory for the entity: Seller. </summary>
	Public Class SellerRelations
		Inherits ContactRelations
		
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the SellerEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Starts from whatever list the ContactRelations base builds and appends the one
			' relation that exists only for sellers. The result is the base entries followed by
			' Propertyowner, and it is the same list object the base call returned.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations()
			
			' Reading the property builds a new relation, so this list entry is a separate object
			' from anything returned by later reads of the same property.
			toReturn.Add(Me.PropertyownerEntityUsingSeller)
			Return toReturn
		End Function
		
#Region "MyBase relations overrides"

		''' <summary>Returns the IEntityRelation object to navigate from Contact to Buyeroffer. </summary>
		Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Restates the Contact-to-Buyeroffer link with Seller as the primary-key end: the
				' key field is SellerFields.Contactid and the inheritance info names SellerEntity,
				' so the join is expressed on Seller's own fields. Example: a seller whose
				' Contactid is 7 matches every Buyeroffer row whose Contact is 7.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Buyeroffer", True)
		' AddEntityFieldPair takes the primary-key side field first and the foreign-key side field
		' second. Every relation in this file keeps that order, including the many-to-one ones
		' where the other entity supplies the key.
		relation.AddEntityFieldPair(SellerFields.Contactid, BuyerofferFields.Contact)
		' In every relation in this file that sets inheritance info, True is passed for the entity
		' this class describes and False for the entity at the far end, whichever side of the key
		' each one is on.
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Contact to Calllog. </summary>
		Public Overrides ReadOnly Property CalllogEntityUsingLien() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Calllog rows are matched through their Lien column rather than a Contact column,
				' and the property name keeps that column name. Example: a seller with Contactid
				' 12 relates to Calllog rows whose Lien is 12.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Calllog", True)
		relation.AddEntityFieldPair(SellerFields.Contactid, CalllogFields.Lien)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Contact to Contactlocations. </summary>
		Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The True flag passed to the EntityRelation constructor appears on every relation
				' here where this class's entity holds the primary key. False appears where it
				' holds the foreign key. Example: one seller with Contactid 4 relates to all
				' Contactlocations rows with Contact 4.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactlocations", True)
		relation.AddEntityFieldPair(SellerFields.Contactid, ContactlocationsFields.Contact)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Contact to Contactreminder. </summary>
		Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Same one-to-many shape as the other contact overrides: one seller's Contactid is
				' matched against the Contact column of many Contactreminder rows.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactreminder", True)
		relation.AddEntityFieldPair(SellerFields.Contactid, ContactreminderFields.Contact)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Contact to Employment. </summary>
		Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Employment names its foreign key ContactId, with different casing from the other
				' tables' Contact column. The field pair and the property name both use that
				' spelling.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employment", True)
		relation.AddEntityFieldPair(SellerFields.Contactid, EmploymentFields.ContactId)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Contact to File. </summary>
		Public Overrides ReadOnly Property FileEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' One seller's Contactid is matched against the Contact column of File. A seller
				' can therefore own any number of File rows, including none.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "File", True)
		relation.AddEntityFieldPair(SellerFields.Contactid, FileFields.Contact)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Contact to Letterrecipient. </summary>
		Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Letterrecipient rows point at the seller through their Contact column. The join
				' uses SellerFields.Contactid, not Sellerid.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterrecipient", True)
		relation.AddEntityFieldPair(SellerFields.Contactid, LetterrecipientFields.Contact)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Contact to Note. </summary>
		Public Overrides ReadOnly Property NoteEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Note rows are joined on Contact equal to the seller's Contactid. The type is
				' OneToMany with Seller on the primary-key end.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Note", True)
		relation.AddEntityFieldPair(SellerFields.Contactid, NoteFields.Contact)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
		return relation        
            End Get
        End Property


		''' <summary>Returns the IEntityRelation object to navigate from Seller to Propertyowner. </summary>
		Public Overridable ReadOnly Property PropertyownerEntityUsingSeller() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Unlike the overrides around it, this relation is declared Overridable in
				' SellerRelations itself and joins on SellerFields.Sellerid instead of Contactid.
				' Example: a seller with Sellerid 3 relates to every Propertyowner row whose
				' Seller is 3.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Propertyowner", True)
		relation.AddEntityFieldPair(SellerFields.Sellerid, PropertyownerFields.Seller)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyownerEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Contact to Repairbid. </summary>
		Public Overrides ReadOnly Property RepairbidEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Repairbid rows reference the seller through their Contact column, which is
				' matched to SellerFields.Contactid.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Repairbid", True)
		relation.AddEntityFieldPair(SellerFields.Contactid, RepairbidFields.Contact)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Contact to Residence. </summary>
		Public Overrides ReadOnly Property ResidenceEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Residence rows reference the seller through their Contact column. Each seller
				' may have many Residence rows.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Residence", True)
		relation.AddEntityFieldPair(SellerFields.Contactid, ResidenceFields.Contact)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Seller to Marketing. </summary>
		Public Overloads Overrides ReadOnly Property MarketingEntityUsingMarketing() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The direction flips here. Seller is the foreign-key end and Marketing the
				' primary-key end, so the type is ManyToOne, the flag is False and the field pair
				' starts with MarketingFields.Marketingid. Example: sellers whose Marketing is 5
				' each resolve to the single Marketing row with Marketingid 5. The navigator name
				' is passed as "Marketing_".
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Marketing_", False)
		relation.AddEntityFieldPair(MarketingFields.Marketingid, SellerFields.Marketing)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", True)
		return relation        
            End Get
        End Property

#End Region

#Region "Included code"

	''' <summary>
	''' Supplies the one-to-one link from a seller row to its Contact row, which
	''' GetSuperTypeRelation returns. Friend keeps it visible only inside this assembly. Unlike the
	''' other relations, it gets no navigator name and no inheritance info. Example: the Contact
	''' with Contactid 42 pairs with the Seller whose Sellerid is 42.
	''' </summary>
	Friend ReadOnly Property RelationToSuperTypeContactEntity() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
		Get
			' The False flag places Seller at the foreign-key end and Contact at the primary-key
			' end, which matches the field pair order below.
			Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, False)
			relation.AddEntityFieldPair(ContactFields.Contactid, SellerFields.Sellerid)
			Return relation
		End Get
	End Property

#End Region

    ''' <summary>
    ''' Returns Nothing for any name passed, including Nothing, so no subtype of Seller can be
    ''' reached through this factory.
    ''' </summary>
    Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

        Return Nothing
    End Function

    ''' <summary>
    ''' Each call reads the property, so every caller gets a newly built Contact relation rather
    ''' than a shared one.
    ''' </summary>
    Public Overrides Function GetSuperTypeRelation() As IEntityRelation

        Return RelationToSuperTypeContactEntity

    End Function


    End Class
	''' <summary>Implements the relations factory for reports.</summary>
	Public Class SellerReportRelations
		Inherits ReportRelations
		
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all the relations for this report type which can be used to create a model.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Adds nothing to the ReportRelations list. The result is exactly what the base
			' returns.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function

    ''' <summary>
    ''' Returns Nothing whatever name is passed, so no subtype relation is available from this
    ''' factory.
    ''' </summary>
    Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing even though the class derives from ReportRelations, so no supertype link is
    ''' reported for this report type.
    ''' </summary>
    Public Overrides Function GetSuperTypeRelation() As IEntityRelation

        Return Nothing
    End Function

    End Class
	''' <summary>implements the relations factory for the entity: SellerScript. </summary>
	Public Class SellerScriptRelations
		Inherits ScriptRelations
		
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the SellerScriptEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Returns the ScriptRelations list as is. This class changes only the relation that
			' DocumentEntityUsingDocumentid returns when it is read.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function
		
#Region "MyBase relations overrides"

		''' <summary>Returns the IEntityRelation object to navigate from Script to Document. </summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' One-to-one on a shared key, with the PK end expressed through SellerScriptFields
				' instead of the base script fields. Example: the seller script whose Scriptid is
				' 15 matches the Document whose Documentid is 15.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Document", True)
		relation.AddEntityFieldPair(SellerScriptFields.Scriptid, DocumentFields.Documentid)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerScriptEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
		return relation        
            End Get
        End Property

#End Region

    ''' <summary>
    ''' Returns Nothing for every name passed.
    ''' </summary>
    Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing, so no supertype relation is reported for seller scripts.
    ''' </summary>
    Public Overrides Function GetSuperTypeRelation() As IEntityRelation

        Return Nothing
    End Function

    End Class
	''' <summary>implements the relations factory for the entity: Sellingtemplate. </summary>
	Public Class SellingtemplateRelations
		Inherits TemplateRelations
		
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the SellingtemplateEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Returns the TemplateRelations list unchanged. The overrides below only affect what
			' their own properties return.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function
		
#Region "MyBase relations overrides"

		''' <summary>Returns the IEntityRelation object to navigate from Template to Letterschedule. </summary>
		Public Overrides ReadOnly Property LetterscheduleEntityUsingLettertemplate() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' One template can be used by many schedules. Example: the selling template with
				' Templateid 8 relates to every Letterschedule row whose Lettertemplate is 8.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterschedule", True)
		relation.AddEntityFieldPair(SellingtemplateFields.Templateid, LetterscheduleFields.Lettertemplate)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellingtemplateEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Template to Mailcampaignletter. </summary>
		Public Overrides ReadOnly Property MailcampaignletterEntityUsingLettertemplate() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Mailcampaignletter refers to the template through a column also named
				' Lettertemplate. The same Templateid therefore drives both this join and the
				' Letterschedule one.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Mailcampaignletter", True)
		relation.AddEntityFieldPair(SellingtemplateFields.Templateid, MailcampaignletterFields.Lettertemplate)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellingtemplateEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", False)
		return relation        
            End Get
        End Property


		''' <summary>Returns the IEntityRelation object to navigate from Template to Document. </summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' One-to-one on a shared key. A selling template whose Templateid is 20 matches
				' the Document with Documentid 20, with the template at the primary-key end.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Document", True)
		relation.AddEntityFieldPair(SellingtemplateFields.Templateid, DocumentFields.Documentid)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellingtemplateEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
		return relation        
            End Get
        End Property

#End Region

    ''' <summary>
    ''' Returns Nothing for every name passed.
    ''' </summary>
    Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing, so no supertype relation is reported for selling templates.
    ''' </summary>
    Public Overrides Function GetSuperTypeRelation() As IEntityRelation

        Return Nothing
    End Function

    End Class
	''' <summary>implements the relations factory for the entity: Shortsalecomparable. </summary>
	Public Class ShortsalecomparableRelations
		
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the ShortsalecomparableEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' This class has no base factory, so the list starts empty. It holds exactly two
			' relations, in this order: Comparableproperty, then Propertylead.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.ComparablepropertyEntityUsingComparable)
			toReturn.Add(Me.PropertyleadEntityUsingPropertyid)
			Return toReturn
		End Function
		
		''' <summary>Returns the IEntityRelation object to navigate from Shortsalecomparable to Comparableproperty. </summary>
		Public Overridable ReadOnly Property ComparablepropertyEntityUsingComparable() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Many short-sale comparables can point at one Comparableproperty row. Example:
				' comparables whose Comparable is 9 all resolve to the row with
				' Comparablepropertyid 9, and the flag is False because this class's entity holds
				' the foreign key.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Comparableproperty", False)
		relation.AddEntityFieldPair(ComparablepropertyFields.Comparablepropertyid, ShortsalecomparableFields.Comparable)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", False)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsalecomparableEntity", True)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Shortsalecomparable to Propertylead. </summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertyid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' The comparable's Propertyid column holds a Propertyleadid value. The join is
				' ManyToOne, with Propertylead at the primary-key end.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Propertylead", False)
		relation.AddEntityFieldPair(PropertyleadFields.Propertyleadid, ShortsalecomparableFields.Propertyid)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsalecomparableEntity", True)
		return relation        
            End Get
        End Property

    ''' <summary>
    ''' Declared Overridable rather than Overrides because no base class exists. It returns Nothing
    ''' for any name passed.
    ''' </summary>
    Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing, so no supertype relation exists for this entity.
    ''' </summary>
    Public Overridable Function GetSuperTypeRelation() As IEntityRelation

        Return Nothing
    End Function

    End Class
	''' <summary>implements the relations factory for the entity: Shortsaleform. </summary>
	Public Class ShortsaleformRelations
		
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the ShortsaleformEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' The list starts empty and holds two relations in a fixed order: the Document link
			' first, then the Lien link.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.DocumentEntityUsingDocumentid)
			toReturn.Add(Me.LienEntityUsingShortsale)
			Return toReturn
		End Function
		
		''' <summary>Returns the IEntityRelation object to navigate from Shortsaleform to Document. </summary>
		Public Overridable ReadOnly Property DocumentEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' One-to-one on a shared key, with the form at the primary-key end. Example: the
				' form with Shortsaleformid 30 matches the Document with Documentid 30.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Document", True)
		relation.AddEntityFieldPair(ShortsaleformFields.Shortsaleformid, DocumentFields.Documentid)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsaleformEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Shortsaleform to Lien. </summary>
		Public Overridable ReadOnly Property LienEntityUsingShortsale() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Several forms can belong to one lien. The form's Shortsale column holds a
				' Lienid, so forms with Shortsale 6 all resolve to Lien 6. The navigator name
				' passed is "Lien".
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Lien", False)
		relation.AddEntityFieldPair(LienFields.Lienid, ShortsaleformFields.Shortsale)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", False)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsaleformEntity", True)
		return relation        
            End Get
        End Property

    ''' <summary>
    ''' Returns Nothing for any name passed.
    ''' </summary>
    Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing, so no supertype relation is reported for this entity.
    ''' </summary>
    Public Overridable Function GetSuperTypeRelation() As IEntityRelation

        Return Nothing
    End Function

    End Class
	''' <summary>implements the relations factory for the entity: Shortsalerequirement. </summary>
	Public Class ShortsalerequirementRelations
		
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
		
		''' <summary>Gets all relations of the ShortsalerequirementEntity as a List of IEntityRelation objects.</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' The list starts empty and holds two relations in a fixed order: the Document link,
			' then the Lender link.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.DocumentEntityUsingDocumentid)
			toReturn.Add(Me.LenderEntityUsingLender)
			Return toReturn
		End Function
		
		''' <summary>Returns the IEntityRelation object to navigate from Shortsalerequirement to Document. </summary>
		Public Overridable ReadOnly Property DocumentEntityUsingDocumentid() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' One-to-one on a shared key. The requirement with Shortsalerequirementid 11
				' matches the Document with Documentid 11.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Document", True)
		relation.AddEntityFieldPair(ShortsalerequirementFields.Shortsalerequirementid, DocumentFields.Documentid)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsalerequirementEntity", True)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
		return relation        
            End Get
        End Property

		''' <summary>Returns the IEntityRelation object to navigate from Shortsalerequirement to Lender. </summary>
		Public Overridable ReadOnly Property LenderEntityUsingLender() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Many requirements can point at one lender through their Lender column.
				' Requirements with Lender 2 all resolve to the row with Lenderid 2. The navigator
				' name passed is "Lender_".
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Lender_", False)
		relation.AddEntityFieldPair(LenderFields.Lenderid, ShortsalerequirementFields.Lender)
		relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", False)
		relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsalerequirementEntity", True)
		return relation        
            End Get
        End Property

    ''' <summary>
    ''' Returns Nothing for any name passed.
    ''' </summary>
    Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing, so no supertype relation is reported for this entity.
    ''' </summary>
    Public Overridable Function GetSuperTypeRelation() As IEntityRelation

        Return Nothing
    End Function

    End Class
	
End Namespace
