Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Contactlocations. </summary>
	Public Class ContactlocationsRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the ContactlocationsEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' This class has no base relations class, so the list starts empty. Each call builds a
			' new list, so callers may add to it without changing later results.
			Dim toReturn As New System.Collections.Generic.List(Of IEntityRelation)()
			toReturn.Add(Me.AreaEntityUsingArea)
			toReturn.Add(Me.ContactEntityUsingContact)

			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between ContactlocationsEntity and AreaEntity over the m:1 relation they have, using the relation between the fields: Contactlocations.Area - Area_.Areaid</summary>
		Public Overridable ReadOnly Property AreaEntityUsingArea() As IEntityRelation
			Get
				' The primary-key field, the Area key, is added first, and the flag is False
				' because Contactlocations holds the foreign key.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Area_", False)
				relation.AddEntityFieldPair(AreaFields.Areaid, ContactlocationsFields.Area)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", False)
				' Contactlocations, the foreign-key side, is the one passed True.
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactlocationsEntity and ContactEntity over the m:1 relation they have, using the relation between the fields: Contactlocations.Contact - Contact_.Contactid</summary>
		Public Overridable ReadOnly Property ContactEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Contact_", False)
				' Contactlocations.Contact is the foreign key. The Contact key goes first,
				' matching the pair order of the Area relation.
				relation.AddEntityFieldPair(ContactFields.Contactid, ContactlocationsFields.Contact)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns the relation object related to the subtype with the name specified.</summary>
		''' <param name="subTypeEntityName">name of the subtype</param>
		''' <returns>relation which makes the subtype a subtype of this entity, or Nothing if none</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Contactlocations takes part in no hierarchy: there is no subtype for any name and no
			' supertype.
			Return Nothing
		End Function

		''' <summary>Returns the relation object which makes this entity a subtype of its supertype.</summary>
		''' <returns>relation to the supertype, or Nothing if none</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
