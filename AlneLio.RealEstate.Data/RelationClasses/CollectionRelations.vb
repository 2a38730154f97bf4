' Describes, for the ORM data layer, how each entity links to others. Each class builds fresh
' IEntityRelation objects on every call, and each object holds a relation type, a mapped name, a
' primary-key field paired with a foreign-key field and, usually, inheritance info for both ends.
' GetAllRelations is the entry point that gathers a class's relations into a new list. Derived
' classes call the base version and append their own: Agent adds to Contact's set, and the two
' area estimate classes add to Estimate's. AgentRelations overrides base relation properties so
' that Agent's field and inheritance info sit on the primary-key side, and GetSuperTypeRelation
' and GetSubTypeRelation report links within an inheritance hierarchy.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Collections.Generic
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses
	''' <summary>implements the relations factory for the entity: Activation. </summary>
	Public Class ActivationRelations
		Public Sub New()
		End Sub

		''' <summary>
		''' Activation takes part in no relations, so each call returns a new empty list, which a
		''' caller may add to without affecting later results.
		''' </summary>
		Public Overridable Function GetAllRelations() as List(Of IEntityRelation)
			Dim toReturn as new List(Of IEntityRelation)()
			return toReturn
		End Function
			
		''' <summary>
		''' The name is ignored and Nothing comes back for any input, including Nothing, so no
		''' subtype link is reported for Activation.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function
		''' <summary>
		''' Nothing means Activation is not reported as a subtype of any other entity.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
		
	''' <summary>implements the relations factory for the entity: Agent. </summary>
	Public Class AgentRelations
		Inherits ContactRelations

		Public Sub New()
		End Sub

		''' <summary>
		''' The result is the Contact relations followed by the Propertylead relation, so if the
		''' base returns n entries this returns n + 1 with Propertylead last.
		''' </summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' The Add below needs the base to return a modifiable list rather than Nothing.
			Dim toReturn as List(Of IEntityRelation) = MyBase.GetAllRelations()
			toReturn.Add(Me.PropertyleadEntityUsingAgent)
			Return toReturn
		End Function

		''' <summary>
		''' Overrides the Contact version, so calling it on an AgentRelations instance, even through
		''' a ContactRelations reference, gives a relation whose primary-key side is Agent's
		''' Contactid and whose inheritance info names AgentEntity. The other one-to-many overrides
		''' down to ResidenceEntityUsingContact follow the same pattern and change only the target
		''' entity and its foreign-key field.
		''' </summary>
		Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As IEntityRelation
			Get
				' OneToMany with True marks the start entity, Agent, as the primary-key side, and
				' "Buyeroffer" is the name the relation is mapped under.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Buyeroffer", True)
				' The first field is the primary-key end and the second is the foreign-key end, so
				' Buyeroffer.Contact values refer to Agent.Contactid.
				toReturn.AddEntityFieldPair(AgentFields.Contactid, BuyerofferFields.Contact)
				' In every relation in this file that sets inheritance info, the entity the
				' relations class is for gets True and the other entity gets False.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>
		''' Same pattern, but Calllog's foreign key is its Lien field, so a call log links to the
		''' agent through Lien.
		''' </summary>
		Public Overrides ReadOnly Property CalllogEntityUsingLien() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Calllog", True)
				toReturn.AddEntityFieldPair(AgentFields.Contactid, CalllogFields.Lien)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)
				Return toReturn
			End Get
		End Property
		Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactlocations", True)
				toReturn.AddEntityFieldPair(AgentFields.Contactid, ContactlocationsFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)
				Return toReturn
			End Get
		End Property
		Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactreminder", True)
				toReturn.AddEntityFieldPair(AgentFields.Contactid, ContactreminderFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>
		''' Employment's foreign-key field is ContactId, while the primary-key side is still Agent's
		''' Contactid.
		''' </summary>
		Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employment", True)
				toReturn.AddEntityFieldPair(AgentFields.Contactid, EmploymentFields.ContactId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)
				Return toReturn
			End Get
		End Property
		Public Overrides ReadOnly Property FileEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "File", True)
				toReturn.AddEntityFieldPair(AgentFields.Contactid, FileFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
				Return toReturn
			End Get
		End Property
		Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterrecipient", True)
				toReturn.AddEntityFieldPair(AgentFields.Contactid, LetterrecipientFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)
				Return toReturn
			End Get
		End Property
		Public Overrides ReadOnly Property NoteEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Note", True)
				toReturn.AddEntityFieldPair(AgentFields.Contactid, NoteFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>
		''' Declared Overridable rather than Overrides, so it is new in AgentRelations, and it is
		''' the one relation GetAllRelations appends to the base list.
		''' </summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingAgent() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Propertylead", True)
				' Unlike the overrides above, the primary-key side here is Agent's own Agentid
				' rather than Contactid, so Propertylead.Agent holds Agentid values.
				toReturn.AddEntityFieldPair(AgentFields.Agentid, PropertyleadFields.Agent)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				Return toReturn
			End Get
		End Property
		Public Overrides ReadOnly Property RepairbidEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Repairbid", True)
				toReturn.AddEntityFieldPair(AgentFields.Contactid, RepairbidFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
				Return toReturn
			End Get
		End Property
		Public Overrides ReadOnly Property ResidenceEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Residence", True)
				toReturn.AddEntityFieldPair(AgentFields.Contactid, ResidenceFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>
		''' The only many-to-one relation in this class: Agent holds the foreign key and Marketing
		''' is the primary-key side.
		''' </summary>
		Public Overrides ReadOnly Property MarketingEntityUsingMarketing() As IEntityRelation
			Get
				' False says the start entity, Agent, is not the primary-key side, and
				' "Marketing_" is the mapped name.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Marketing_", False)
				' The primary-key field still comes first, so here it belongs to Marketing while
				' Agent's Marketing field is the foreign key.
				toReturn.AddEntityFieldPair(MarketingFields.Marketingid, AgentFields.Marketing)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", True)
				Return toReturn
			End Get
		End Property
			
		''' <summary>Returns the relation object to navigate from an instance of Agent/AgentEntity to the related instance of Contact/ContactEntity. </summary>
		Friend ReadOnly Property RelationToSuperTypeContactEntity() As IEntityRelation
			Get
				' One-to-one, with no mapped name and no inheritance info set. It joins an Agent
				' row to its Contact row by equal key values, so an Agent whose Agentid is 42 maps
				' to the Contact whose Contactid is 42.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, False)
				' Contact's Contactid is the primary-key side and Agent's Agentid is the
				' foreign-key side.
				toReturn.AddEntityFieldPair(ContactFields.Contactid, AgentFields.Agentid)
				return toReturn
			End Get
		End Property
		''' <summary>
		''' No subtype relation is reported for Agent, whatever name is passed.
		''' </summary>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		end Function
		''' <summary>
		''' Callers find Agent's link to its Contact supertype here, and they get a newly built
		''' one-to-one relation on each call through the Friend property above.
		''' </summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			Return Me.RelationToSuperTypeContactEntity()
		End Function
	End Class
	''' <summary>implements the relations factory for the entity: Appinfo. </summary>
	Public Class AppinfoRelations
		Public Sub New()
		End Sub

		''' <summary>
		''' Appinfo is linked to nothing, so, like ActivationRelations, this returns a new empty
		''' list on each call.
		''' </summary>
		Public Overridable Function GetAllRelations() as List(Of IEntityRelation)
			Dim toReturn as new List(Of IEntityRelation)()
			return toReturn
		End Function
			
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
	''' <summary>implements the relations factory for the entity: Areacostestimate. </summary>
	Public Class AreacostestimateRelations
		Inherits EstimateRelations

		Public Sub New()
		End Sub

		''' <summary>
		''' Extends the Estimate relations with the many-to-one link to Area, so if the base returns
		''' k entries the result has k + 1 with the Area link last.
		''' </summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn as List(Of IEntityRelation) = MyBase.GetAllRelations()
			toReturn.Add(Me.AreaEntityUsingArea_)
			Return toReturn
		End Function


		''' <summary>Returns a new IEntityRelation object, between AreacostestimateEntity and AreaEntity over the m:1 relation they have, using the relation between the fields: Areacostestimate.Area_ - Area.Areaid</summary>
		Public Overridable ReadOnly Property AreaEntityUsingArea_() As IEntityRelation
			Get
				' False makes the start entity, Areacostestimate, the foreign-key side. "Area__"
				' is the mapped name, which differs from the field name Area_.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Area__", False)
				' The same field pair as AreaRelations.AreacostestimateEntityUsingArea_, seen from
				' the other end: Area.Areaid is the key and Areacostestimate.Area_ refers to it.
				toReturn.AddEntityFieldPair(AreaFields.Areaid, AreacostestimateFields.Area_)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreacostestimateEntity", True)
				Return toReturn
			End Get
		End Property
	
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		end Function
		''' <summary>
		''' Both inheritance methods here return Nothing, so no supertype or subtype relation is
		''' reported for Areacostestimate, even though this class derives from EstimateRelations.
		''' </summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
	''' <summary>implements the relations factory for the entity: Area. </summary>
	Public Class AreaRelations
		Public Sub New()
		End Sub

		''' <summary>
		''' Builds five one-to-many relations in this fixed order: Areacostestimate,
		''' Arearepairestimate, Buyerarea, Contactlocations and Property. A relation defined as a
		''' property below appears in the result only if it is also added here.
		''' </summary>
		Public Overridable Function GetAllRelations() as List(Of IEntityRelation)
			Dim toReturn as new List(Of IEntityRelation)()
			toReturn.Add(Me.AreacostestimateEntityUsingArea_)
			toReturn.Add(Me.ArearepairestimateEntityUsingArea_)
			toReturn.Add(Me.BuyerareaEntityUsingArea)
			toReturn.Add(Me.ContactlocationsEntityUsingArea)
			toReturn.Add(Me.PropertyEntityUsingArea)
			return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between AreaEntity and AreacostestimateEntity over the 1:n relation they have, using the relation between the fields: Area.Areaid - Areacostestimate.Area_</summary>
		Public Overridable ReadOnly Property AreacostestimateEntityUsingArea_() As IEntityRelation
			Get
				' True makes the start entity, Area, the primary-key side, and the mapped name
				' "Areacostestimate_" carries a trailing underscore.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Areacostestimate_", True)
				toReturn.AddEntityFieldPair(AreaFields.Areaid, AreacostestimateFields.Area_)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreacostestimateEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between AreaEntity and ArearepairestimateEntity over the 1:n relation they have, using the relation between the fields: Area.Areaid - Arearepairestimate.Area_</summary>
		Public Overridable ReadOnly Property ArearepairestimateEntityUsingArea_() As IEntityRelation
			Get
				' Mirrors the relation above for repair estimates, with Arearepairestimate.Area_
				' as the foreign key.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Arearepairestimate_", True)
				toReturn.AddEntityFieldPair(AreaFields.Areaid, ArearepairestimateFields.Area_)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ArearepairestimateEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between AreaEntity and BuyerareaEntity over the 1:n relation they have, using the relation between the fields: Area.Areaid - Buyerarea.Area</summary>
		Public Overridable ReadOnly Property BuyerareaEntityUsingArea() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Buyerarea", True)
				toReturn.AddEntityFieldPair(AreaFields.Areaid, BuyerareaFields.Area)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerareaEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between AreaEntity and ContactlocationsEntity over the 1:n relation they have, using the relation between the fields: Area.Areaid - Contactlocations.Area</summary>
		Public Overridable ReadOnly Property ContactlocationsEntityUsingArea() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactlocations", True)
				toReturn.AddEntityFieldPair(AreaFields.Areaid, ContactlocationsFields.Area)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)
				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between AreaEntity and PropertyEntity over the 1:n relation they have, using the relation between the fields: Area.Areaid - Property.Area</summary>
		Public Overridable ReadOnly Property PropertyEntityUsingArea() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Property", True)
				toReturn.AddEntityFieldPair(AreaFields.Areaid, PropertyFields.Area)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", False)
				Return toReturn
			End Get
		End Property
			
		''' <summary>
		''' Area is not placed in an inheritance hierarchy here, so this method and
		''' GetSuperTypeRelation both return Nothing.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		end Function
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
	''' <summary>implements the relations factory for the entity: Arearepairestimate. </summary>
	Public Class ArearepairestimateRelations
		Inherits EstimateRelations

		Public Sub New()
		End Sub

		''' <summary>
		''' Same shape as AreacostestimateRelations: the base Estimate relations come first,
		''' followed by the Area link.
		''' </summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn as List(Of IEntityRelation) = MyBase.GetAllRelations()
			toReturn.Add(Me.AreaEntityUsingArea_)
			Return toReturn
		End Function


		''' <summary>Returns a new IEntityRelation object, between ArearepairestimateEntity and AreaEntity over the m:1 relation they have, using the relation between the fields: Arearepairestimate.Area_ - Area.Areaid</summary>
		Public Overridable ReadOnly Property AreaEntityUsingArea_() As IEntityRelation
			Get
				' Mapped as "Area__" with Arearepairestimate as the foreign-key side, which
				' matches the cost estimate version except for the entity that owns the foreign
				' key.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Area__", False)
				toReturn.AddEntityFieldPair(AreaFields.Areaid, ArearepairestimateFields.Area_)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ArearepairestimateEntity", True)
				Return toReturn
			End Get
		End Property
	
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		end Function
		''' <summary>
		''' Returns Nothing, as GetSubTypeRelation above does, so no inheritance link is reported
		''' for Arearepairestimate.
		''' </summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
End Namespace
