Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Comparableproperty. </summary>
	Public Class ComparablepropertyRelations
		Inherits PropertyRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the ComparablepropertyEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Base relations come first. Only the two relations declared here as Overridable are
			' appended after them, since the base class does not declare those.
			Dim toReturn As System.Collections.Generic.List(Of IEntityRelation) = MyBase.GetAllRelations()
			toReturn.Add(Me.PropertycomparableEntityUsingComparableid)
			toReturn.Add(Me.ShortsalecomparableEntityUsingComparable)

			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between ComparablepropertyEntity and NoteEntity over the 1:n relation they have, using the relation between the fields: Comparableproperty.Propertyid - Note.Propertyid</summary>
		Public Overrides ReadOnly Property NoteEntityUsingPropertyid() As IEntityRelation
			Get
				' A new relation is built on every read, so changes a caller makes to it never
				' reach later reads. The join uses the inherited Propertyid, so notes attach to
				' the comparable through its Property row.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Note", True)
				relation.AddEntityFieldPair(ComparablepropertyFields.Propertyid, NoteFields.Propertyid)
				' In every relation in this file, the Comparableproperty side gets True here and
				' the other side gets False. Keep that pairing when adding relations.
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ComparablepropertyEntity and PropertybuyerEntity over the 1:n relation they have, using the relation between the fields: Comparableproperty.Propertyid - Propertybuyer.PropertyLead</summary>
		Public Overrides ReadOnly Property PropertybuyerEntityUsingPropertyLead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertybuyer", True)
				' The buyer's foreign key is PropertyLead, so filters on buyer rows must use that
				' field, not Propertyid.
				relation.AddEntityFieldPair(ComparablepropertyFields.Propertyid, PropertybuyerFields.PropertyLead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertybuyerEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ComparablepropertyEntity and PropertycomparableEntity over the 1:n relation they have, using the relation between the fields: Comparableproperty.Comparablepropertyid - Propertycomparable.Comparableid</summary>
		Public Overridable ReadOnly Property PropertycomparableEntityUsingComparableid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertycomparable", True)
				' This join uses Comparablepropertyid, unlike the Propertyid relations above. The
				' supertype relation gives both fields the same value, so either one reaches the
				' same record.
				relation.AddEntityFieldPair(ComparablepropertyFields.Comparablepropertyid, PropertycomparableFields.Comparableid)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertycomparableEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ComparablepropertyEntity and PropertypictureEntity over the 1:n relation they have, using the relation between the fields: Comparableproperty.Propertyid - Propertypicture.Propertyid</summary>
		Public Overrides ReadOnly Property PropertypictureEntityUsingPropertyid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertypicture", True)
				relation.AddEntityFieldPair(ComparablepropertyFields.Propertyid, PropertypictureFields.Propertyid)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertypictureEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ComparablepropertyEntity and RepairEntity over the 1:n relation they have, using the relation between the fields: Comparableproperty.Propertyid - Repair.Propertylead</summary>
		Public Overrides ReadOnly Property RepairEntityUsingPropertylead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repair", True)
				' The field here is Propertylead with a lower-case l, unlike PropertyLead on
				' Propertybuyer. The two names are not interchangeable.
				relation.AddEntityFieldPair(ComparablepropertyFields.Propertyid, RepairFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ComparablepropertyEntity and ShortsalecomparableEntity over the 1:n relation they have, using the relation between the fields: Comparableproperty.Comparablepropertyid - Shortsalecomparable.Comparable</summary>
		Public Overridable ReadOnly Property ShortsalecomparableEntityUsingComparable() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Shortsalecomparable", True)
				relation.AddEntityFieldPair(ComparablepropertyFields.Comparablepropertyid, ShortsalecomparableFields.Comparable)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsalecomparableEntity", False)
				Return relation
			End Get
		End Property


		''' <summary>Returns a new IEntityRelation object, between ComparablepropertyEntity and AreaEntity over the m:1 relation they have, using the relation between the fields: Comparableproperty.Area - Area_.Areaid</summary>
		Public Overrides ReadOnly Property AreaEntityUsingArea() As IEntityRelation
			Get
				' As in every relation here, the primary-key field is added first, so the Area key
				' leads even though the relation starts at Comparableproperty. The flag is False
				' here and True on the 1:n relations, following which side holds the primary key.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Area_", False)
				relation.AddEntityFieldPair(AreaFields.Areaid, ComparablepropertyFields.Area)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", False)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ComparablepropertyEntity and its supertype PropertyEntity, using the relation between the fields: Property.Propertyid - Comparableproperty.Comparablepropertyid</summary>
		Friend ReadOnly Property RelationToSuperTypePropertyEntity() As IEntityRelation
			Get
				' Property.Propertyid and Comparablepropertyid hold the same value for one record;
				' for example, comparable 42 extends Property row 42. Unlike the navigable
				' relations above, no mapped name or inheritance info is set.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, False)
				relation.AddEntityFieldPair(PropertyFields.Propertyid, ComparablepropertyFields.Comparablepropertyid)
				Return relation
			End Get
		End Property

		''' <summary>Returns the relation object related to the subtype with the name specified.</summary>
		''' <param name="subTypeEntityName">name of the subtype</param>
		''' <returns>relation which makes the subtype a subtype of this entity, or Nothing if none</returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Comparableproperty has no subtypes, so every name, including Nothing or an empty
			' string, yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns the relation object which makes this entity a subtype of its supertype.</summary>
		''' <returns>relation to the supertype</returns>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Each call returns a newly built relation from the Friend property.
			Return Me.RelationToSuperTypePropertyEntity
		End Function

#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
