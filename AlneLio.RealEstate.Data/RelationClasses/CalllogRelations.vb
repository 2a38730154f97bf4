Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Calllog. </summary>
	Public Class CalllogRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
	
		''' <summary>Gets all relations of the CalllogEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' This is a root factory, so the list starts empty and holds only the two m:1 links
			' below. Each call returns a new list the caller may change.
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' The properties are read through Me, so a subclass override of either one is what
			' ends up in the list.
			toReturn.Add(Me.ContactEntityUsingLien)
			toReturn.Add(Me.LienEntityUsingLien_)

			Return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between CalllogEntity and ContactEntity over the m:1 relation they have, using the relation between the fields: Calllog.Lien - Contact.Contactid</summary>
		Public Overridable ReadOnly Property ContactEntityUsingLien() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Calllog.Lien holds a contact identifier, not a lien one. The link to LienEntity
				' goes through the separate Lien_ field.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Contact", False)
				relation.AddEntityFieldPair(ContactFields.Contactid, CalllogFields.Lien)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", True)

				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between CalllogEntity and LienEntity over the m:1 relation they have, using the relation between the fields: Calllog.Lien_ - Lien.Lienid</summary>
		Public Overridable ReadOnly Property LienEntityUsingLien_() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This is many-to-one with Calllog on the foreign key side, hence False.
				' Lien.Lienid is the primary key side.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Lien__", False)
				relation.AddEntityFieldPair(LienFields.Lienid, CalllogFields.Lien_)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", True)

				Return relation
			End Get
		End Property


	
		''' <summary>Returns a new Relation which represents a subtype link, descending downward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' No subtypes are mapped, so any name returns Nothing.
			Select Case subTypeEntityName
			Case Else
				Return Nothing
			End Select
		End Function
		''' <summary>Returns a new Relation which represents a supertype link, pointing upward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Calllog is a root entity with no supertype link.
			Return Nothing
		End Function
	End Class
End Namespace
