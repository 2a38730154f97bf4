Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.Collections.Generic
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses

	''' <summary>
	''' Implements the relations factory for the entity: Repairbid. 
	''' </summary>
	Public Class RepairbidRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the RepairbidEntity as a List of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' A new list is built on every call, and each property read builds a new
			' EntityRelation. A caller that alters the returned list or a relation in it affects
			' no other caller.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.DocumentEntityUsingDocumentid)
			toReturn.Add(Me.ContactEntityUsingContact)
			toReturn.Add(Me.RepairEntityUsingRepair)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between RepairbidEntity and DocumentEntity over the 1:1 relation they have, using the relation between the fields: Repairbid.Bidid - Document.Documentid</summary>
		Public Overridable ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' True goes with Repairbid being the PK side of this 1:1. That is the same side
				' that supplies the first field and the PK inheritance info below. Change all
				' three together, or the two sides of the relation will disagree.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Document", True)
				' The first field always belongs to the PK side, here Repairbid. The pair makes
				' the bid id and the document id one shared key: a bid with Bidid 42 relates only
				' to the document whose Documentid is 42, so a bid has at most one document.
				toReturn.AddEntityFieldPair(RepairbidFields.Bidid, DocumentFields.Documentid)
				' In every relation in this file, the owning entity's name is passed with True and
				' the other entity's name with False. Keep that pattern when adding relations.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between RepairbidEntity and ContactEntity over the m:1 relation they have, using the relation between the fields: Repairbid.Contact - Contact.Contactid</summary>
		Public Overridable ReadOnly Property ContactEntityUsingContact() As IEntityRelation
			Get
				' False because Repairbid holds the foreign key here. The name "Contact_" is used
				' exactly as written, underscore included, and must stay in step with the member
				' it names.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Contact_", False)
				' Contact is the PK side, so its Contactid comes first. Many bids may carry the
				' same value: three bids with Contact 5 all resolve to contact 5.
				toReturn.AddEntityFieldPair(ContactFields.Contactid, RepairbidFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between RepairbidEntity and RepairEntity over the m:1 relation they have, using the relation between the fields: Repairbid.Repair - Repair.Repairid</summary>
		Public Overridable ReadOnly Property RepairEntityUsingRepair() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Repair_", False)
				toReturn.AddEntityFieldPair(RepairFields.Repairid, RepairbidFields.Repair)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", True)
				Return toReturn
			End Get
		End Property

#End Region

#Region "Custom Property Declarations"

#End Region

		''' <summary>Generic function which returns the relation with the passed in name of a related entity/subtype. </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' The argument is ignored; any name, including Nothing or an empty string, yields
			' Nothing.
			Return Nothing
		End Function

		''' <summary>Generic function which returns the relation with the persistent class. If the current relations object is
		''' for a persistent class it will return Nothing</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing; no supertype relation is built for this entity.
			Return Nothing
		End Function

	End Class


	''' <summary>
	''' Implements the relations factory for the entity: Repairmaterial. 
	''' </summary>
	Public Class RepairmaterialRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the RepairmaterialEntity as a List of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.MaterialEntityUsingMaterial)
			toReturn.Add(Me.RepairEntityUsingRepair)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between RepairmaterialEntity and MaterialEntity over the m:1 relation they have, using the relation between the fields: Repairmaterial.Material - Material.Materialid</summary>
		Public Overridable ReadOnly Property MaterialEntityUsingMaterial() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Material_", False)
				' Material is the PK side; any number of repair material rows may point at one
				' Materialid.
				toReturn.AddEntityFieldPair(MaterialFields.Materialid, RepairmaterialFields.Material)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MaterialEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairmaterialEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between RepairmaterialEntity and RepairEntity over the m:1 relation they have, using the relation between the fields: Repairmaterial.Repair - Repair.Repairid</summary>
		Public Overridable ReadOnly Property RepairEntityUsingRepair() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Repair_", False)
				' Same pair as RepairRelations.RepairmaterialEntityUsingRepair, with Repair as the
				' PK side.
				toReturn.AddEntityFieldPair(RepairFields.Repairid, RepairmaterialFields.Repair)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairmaterialEntity", True)
				Return toReturn
			End Get
		End Property

#End Region

#Region "Custom Property Declarations"

#End Region

		''' <summary>Generic function which returns the relation with the passed in name of a related entity/subtype. </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>Generic function which returns the relation with the persistent class. If the current relations object is
		''' for a persistent class it will return Nothing</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class


	''' <summary>
	''' Implements the relations factory for the entity: Repair. 
	''' </summary>
	Public Class RepairRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the RepairEntity as a List of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' One entry per relation property declared below: four 1:n, then two m:1.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.FileEntityUsingRepair)
			toReturn.Add(Me.NoteEntityUsingRepair)
			toReturn.Add(Me.RepairbidEntityUsingRepair)
			toReturn.Add(Me.RepairmaterialEntityUsingRepair)
			toReturn.Add(Me.ContractorEntityUsingContractor)
			toReturn.Add(Me.PropertyEntityUsingPropertylead)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between RepairEntity and FileEntity over the 1:n relation they have, using the relation between the fields: Repair.Repairid - File.Repair</summary>
		Public Overridable ReadOnly Property FileEntityUsingRepair() As IEntityRelation
			Get
				' Repair is the PK side of this 1:n, hence True and Repairid first. Every File row
				' whose Repair equals this Repairid belongs to this repair; zero rows gives an
				' empty collection.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "File", True)
				toReturn.AddEntityFieldPair(RepairFields.Repairid, FileFields.Repair)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between RepairEntity and NoteEntity over the 1:n relation they have, using the relation between the fields: Repair.Repairid - Note.Repair</summary>
		Public Overridable ReadOnly Property NoteEntityUsingRepair() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Note", True)
				toReturn.AddEntityFieldPair(RepairFields.Repairid, NoteFields.Repair)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between RepairEntity and RepairbidEntity over the 1:n relation they have, using the relation between the fields: Repair.Repairid - Repairbid.Repair</summary>
		Public Overridable ReadOnly Property RepairbidEntityUsingRepair() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repairbid", True)
				' This mirrors RepairbidRelations.RepairEntityUsingRepair: the same field pair in
				' the opposite direction. A key change must be made in both places.
				toReturn.AddEntityFieldPair(RepairFields.Repairid, RepairbidFields.Repair)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between RepairEntity and RepairmaterialEntity over the 1:n relation they have, using the relation between the fields: Repair.Repairid - Repairmaterial.Repair</summary>
		Public Overridable ReadOnly Property RepairmaterialEntityUsingRepair() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repairmaterial", True)
				' This mirrors RepairmaterialRelations.RepairEntityUsingRepair; keep the field
				' pairs identical.
				toReturn.AddEntityFieldPair(RepairFields.Repairid, RepairmaterialFields.Repair)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairmaterialEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between RepairEntity and ContractorEntity over the m:1 relation they have, using the relation between the fields: Repair.Contractor - Contractor.Contractorid</summary>
		Public Overridable ReadOnly Property ContractorEntityUsingContractor() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Contractor_", False)
				' Contractor is the PK side; many repairs can name the same Contractorid.
				toReturn.AddEntityFieldPair(ContractorFields.Contractorid, RepairFields.Contractor)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between RepairEntity and PropertyEntity over the m:1 relation they have, using the relation between the fields: Repair.Propertylead - Property.Propertyid</summary>
		Public Overridable ReadOnly Property PropertyEntityUsingPropertylead() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Property", False)
				' The foreign key field is Propertylead, not a field named after the target
				' entity. A repair with Propertylead 12 relates to the property whose Propertyid
				' is 12. The name "Property" carries no trailing underscore, unlike the other
				' many-to-one names, and is used as written.
				toReturn.AddEntityFieldPair(PropertyFields.Propertyid, RepairFields.Propertylead)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", True)
				Return toReturn
			End Get
		End Property

#End Region

#Region "Custom Property Declarations"

#End Region

		''' <summary>Generic function which returns the relation with the passed in name of a related entity/subtype. </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>Generic function which returns the relation with the persistent class. If the current relations object is
		''' for a persistent class it will return Nothing</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class


	''' <summary>
	''' Implements the relations factory for the entity: Report. 
	''' </summary>
	Public Class ReportRelations
		Implements IRelationFactory

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the ReportEntity as a List of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation) Implements IRelationFactory.GetAllRelations
			' The list is empty but never Nothing, so callers can iterate it without a null check.
			Dim toReturn As New List(Of IEntityRelation)
			Return toReturn
		End Function

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Declarations"
		''' <summary>Generic function which returns the relation with the passed in name of a related entity/subtype. </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation Implements IRelationFactory.GetSubTypeRelation
			Return Nothing
		End Function

		''' <summary>Generic function which returns the relation with the persistent class. If the current relations object is
		''' for a persistent class it will return Nothing</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation Implements IRelationFactory.GetSuperTypeRelation
			Return Nothing
		End Function

#End Region

	End Class


	''' <summary>
	''' Implements the relations factory for the entity: Residence. 
	''' </summary>
	Public Class ResidenceRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the ResidenceEntity as a List of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.ContactEntityUsingContact)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between ResidenceEntity and ContactEntity over the m:1 relation they have, using the relation between the fields: Residence.Contact - Contact.Contactid</summary>
		Public Overridable ReadOnly Property ContactEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Contact_", False)
				' Contact is the PK side; many residences may share one Contactid.
				toReturn.AddEntityFieldPair(ContactFields.Contactid, ResidenceFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", True)
				Return toReturn
			End Get
		End Property

#End Region

#Region "Custom Property Declarations"

#End Region

		''' <summary>Generic function which returns the relation with the passed in name of a related entity/subtype. </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>Generic function which returns the relation with the persistent class. If the current relations object is
		''' for a persistent class it will return Nothing</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class


	''' <summary>
	''' Implements the relations factory for the entity: RetailBuyerScript. 
	''' </summary>
	Public Class RetailBuyerScriptRelations
		Inherits ScriptRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the RetailBuyerScriptEntity as a List of IEntityRelation objects.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' MyBase.GetAllRelations reads Me.DocumentEntityUsingDocumentid, which resolves to the
			' override below. The single relation in the list is therefore keyed on
			' RetailBuyerScript.Scriptid, not Script.Scriptid. Nothing is added here, so the count
			' stays at one.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()

			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between RetailBuyerScriptEntity and DocumentEntity over the 1:1 relation they have, using the relation between the fields: RetailBuyerScript.Scriptid - Document.Documentid</summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Document", True)
				' Same shared-key rule as in ScriptRelations, but built from the RetailBuyerScript
				' fields. Scriptid 7 pairs with Documentid 7.
				toReturn.AddEntityFieldPair(RetailBuyerScriptFields.Scriptid, DocumentFields.Documentid)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RetailBuyerScriptEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return toReturn
			End Get
		End Property

#End Region

#Region "Custom Property Declarations"

#End Region

		''' <summary>Generic function which returns the relation with the passed in name of a related entity/subtype. </summary>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>Generic function which returns the relation with the persistent class. If the current relations object is
		''' for a persistent class it will return Nothing</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing. No relation to ScriptEntity is built here, even though this class
			' derives from ScriptRelations.
			Return Nothing
		End Function

	End Class


	''' <summary>
	''' Implements the relations factory for the entity: Script. 
	''' </summary>
	Public Class ScriptRelations
		Implements IRelationFactory

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the ScriptEntity as a List of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation) Implements IRelationFactory.GetAllRelations
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.DocumentEntityUsingDocumentid)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between ScriptEntity and DocumentEntity over the 1:1 relation they have, using the relation between the fields: Script.Scriptid - Document.Documentid</summary>
		Public Overridable ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' Script is the PK side, so a script and its document share one id value and a
				' script has at most one document.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Document", True)
				toReturn.AddEntityFieldPair(ScriptFields.Scriptid, DocumentFields.Documentid)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ScriptEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return toReturn
			End Get
		End Property

#End Region

#Region "Custom Property Declarations"
		''' <summary>Generic function which returns the relation with the passed in name of a related entity/subtype. </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation Implements IRelationFactory.GetSubTypeRelation
			' The argument is ignored; the result is Nothing for every name.
			Return Nothing
		End Function

		''' <summary>Generic function which returns the relation with the persistent class. If the current relations object is
		''' for a persistent class it will return Nothing</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation Implements IRelationFactory.GetSuperTypeRelation
			Return Nothing
		End Function

#End Region

	End Class


	''' <summary>
	''' Implements the relations factory for the entity: Selectiontype. 
	''' </summary>
	Public Class SelectiontypeRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the SelectiontypeEntity as a List of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Empty but never Nothing; no relations are declared for this entity.
			Dim toReturn As New List(Of IEntityRelation)
			Return toReturn
		End Function

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Declarations"

#End Region

		''' <summary>Generic function which returns the relation with the passed in name of a related entity/subtype. </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>Generic function which returns the relation with the persistent class. If the current relations object is
		''' for a persistent class it will return Nothing</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class


	''' <summary>
	''' Implements the relations factory for the entity: SellerChart. 
	''' </summary>
	Public Class SellerChartRelations
		Inherits ChartRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the SellerChartEntity as a List of IEntityRelation objects.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Returns exactly what ChartRelations.GetAllRelations returns; this class adds no
			' relation of its own.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()

			Return toReturn
		End Function

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Declarations"

#End Region

		''' <summary>Generic function which returns the relation with the passed in name of a related entity/subtype. </summary>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>Generic function which returns the relation with the persistent class. If the current relations object is
		''' for a persistent class it will return Nothing</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class


End Namespace
