Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses



Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: File. </summary>
	Public Class FileRelations
		Implements IRelationFactory
		''' <summary>
		''' Creates and returns all relations of the entity
		''' </summary>
		''' <returns> A List with implementations of the IEntityRelation interface</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation) Implements IRelationFactory.GetAllRelations
			' Returns five relations, one for each property below. A property left out of this
			' list can still be read directly but is not returned here.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.DocumentEntityUsingDocumentid)
			toReturn.Add(Me.ContactEntityUsingContact)
			toReturn.Add(Me.LienEntityUsingLien)
			toReturn.Add(Me.PropertyleadEntityUsingProperty)
			toReturn.Add(Me.RepairEntityUsingRepair)
			Return toReturn
		End Function


#Region "Class Property Declarations"
		''' <summary>
		''' The one to one relation object File.Fileid - Document.Documentid. This relation is recursive
		''' </summary>
		Public Overridable ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' This is the only one-to-one relation. True because File is on the primary-key
				' side with Fileid, while the four relations below are many-to-one with File
				' holding the foreign key.
				Dim toReturn As New EntityRelation(RelationType.OneToOne, "Document", True)
				' File.Fileid is on the key side and Document.Documentid on the other.
				toReturn.AddEntityFieldPair(FileFields.Fileid, DocumentFields.Documentid)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>
		''' The one to many relation object File.Contact - Contact.Contactid
		''' </summary>
		Public Overridable ReadOnly Property ContactEntityUsingContact() As IEntityRelation
			Get
				' Many files can share one contact. The relation name "Contact_" is used as
				' written, trailing underscore included.
				Dim toReturn As New EntityRelation(RelationType.ManyToOne, "Contact_", False)
				' Contact.Contactid is the key side, and File.Contact holds the reference to it.
				toReturn.AddEntityFieldPair(ContactFields.Contactid, FileFields.Contact)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>
		''' The one to many relation object File.Lien - Lien.Lienid
		''' </summary>
		Public Overridable ReadOnly Property LienEntityUsingLien() As IEntityRelation
			Get
				' Follows the same many-to-one shape as the contact relation, keyed on
				' Lien.Lienid.
				Dim toReturn As New EntityRelation(RelationType.ManyToOne, "Lien_", False)
				toReturn.AddEntityFieldPair(LienFields.Lienid, FileFields.Lien)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>
		''' The one to many relation object File.Property - Propertylead.Propertyleadid
		''' </summary>
		Public Overridable ReadOnly Property PropertyleadEntityUsingProperty() As IEntityRelation
			Get
				Dim toReturn As New EntityRelation(RelationType.ManyToOne, "Propertylead", False)
				' Property is bracketed because it is a Visual Basic keyword. The field holds the
				' reference to Propertylead.Propertyleadid.
				toReturn.AddEntityFieldPair(PropertyleadFields.Propertyleadid, FileFields.[Property])

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>
		''' The one to many relation object File.Repair - Repair.Repairid
		''' </summary>
		Public Overridable ReadOnly Property RepairEntityUsingRepair() As IEntityRelation
			Get
				' Follows the same many-to-one shape, keyed on Repair.Repairid.
				Dim toReturn As New EntityRelation(RelationType.ManyToOne, "Repair_", False)
				toReturn.AddEntityFieldPair(RepairFields.Repairid, FileFields.Repair)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", True)
				Return toReturn
			End Get
		End Property

#End Region

		''' <summary> CTor</summary>
		Public Sub New()
		End Sub

#Region "Subtype relations"

		''' <summary> Gets a sub type relation based on the entityName specified. Used by Server to traverse an entity inheritance hierarchy </summary>
		''' <param name="subTypeEntityName">Name of the sub type entity name.</param>
		''' <returns>the IEntityRelation to the sub type, or null if not found</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation Implements IRelationFactory.GetSubTypeRelation
			' Returns Nothing for any name, so no sub type is reached from File.
			Return Nothing
		End Function

		''' <summary> Gets the super type relation, if this entity is a subtype in an inheritance structure. </summary>
		''' <returns>IEntityRelation instance or Nothing if it wasn't found</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation Implements IRelationFactory.GetSuperTypeRelation
			Return Nothing
		End Function
#End Region

	End Class
End Namespace
