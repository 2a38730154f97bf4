Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses

	 ' __LLBLGENPRO_USER_CODE_REGION_START AdditionalUsingStatements
	 ' __LLBLGENPRO_USER_CODE_REGION_END

	''' <summary>
	''' Implements the relations factory for the entity: Note. </summary>
	Public Class NoteRelations
		
#Region "Class Member Declarations"
		
#End Region
	
		''' <summary> CTor</summary>
		Public Sub New()
	
		End Sub


		''' <summary> Creates the relations collection to all other entities to which this entity has a relation.</summary>
		''' <returns>List with the relations of this entity and other entities.</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Holds four m:1 links, one for each foreign key on Note. A new list is built on every
			' call.
			Dim toReturn As New System.Collections.Generic.List(Of IEntityRelation)
			toReturn.Add(Me.ContactEntityUsingContact)
			toReturn.Add(Me.LienEntityUsingLien)
			toReturn.Add(Me.PropertyEntityUsingPropertyid)
			toReturn.Add(Me.RepairEntityUsingRepair)	
			return toReturn
		End Function

#Region "Create Relation Objects"

		''' <summary> Creates the relation Note m:1 Contact using the relation between the entities: Note and Contact. </summary>
		Public Overridable ReadOnly Property ContactEntityUsingContact() As IEntityRelation
			Get
				' ManyToOne with False means Note is the foreign-key side and Contact holds the
				' primary key. "Contact_" is the name of the mapped field on Note; keep it
				' exactly, trailing underscore included.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Contact_", False)

				' Contactid is the key side, so many notes can carry the same value, for example
				' notes 3 and 4 both with Contact 9.
				relation.AddEntityFieldPair(ContactFields.Contactid, NoteFields.Contact)

				' False marks the Contact end and True marks Note, matching the flag rule used in
				' every factory here.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", True)

			    Return relation
			End Get
		End Property

		''' <summary> Creates the relation Note m:1 Lien using the relation between the entities: Note and Lien. </summary>
		Public Overridable ReadOnly Property LienEntityUsingLien() As IEntityRelation
			Get
				' This has the same m:1 shape: Note's Lien field holds a Lienid.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Lien_", False)

				relation.AddEntityFieldPair(LienFields.Lienid, NoteFields.Lien)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", True)

			    Return relation
			End Get
		End Property

		''' <summary> Creates the relation Note m:1 Property using the relation between the entities: Note and Property. </summary>
		Public Overridable ReadOnly Property PropertyEntityUsingPropertyid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Property_", False)

				' Note's field here is named Propertyid and holds the Propertyid of the related
				' Property.
				relation.AddEntityFieldPair(PropertyFields.Propertyid, NoteFields.Propertyid)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", True)

			    Return relation
			End Get
		End Property

		''' <summary> Creates the relation Note m:1 Repair using the relation between the entities: Note and Repair. </summary>
		Public Overridable ReadOnly Property RepairEntityUsingRepair() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Repair_", False)

				' Note's Repair field holds a Repairid; many notes can point at one repair.
				relation.AddEntityFieldPair(RepairFields.Repairid, NoteFields.Repair)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", True)

			    Return relation
			End Get
		End Property

#End Region
	
#Region "Get Methods for sub type relations"

		''' <summary>Returns the correct relation to a subtype if the provided name is known. If not, Nothing is returned.</summary>
		''' <returns>IEntityRelation instance which represents the relation between this type and subtype.</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function
		
		''' <summary>
		''' Always returns Nothing.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

#End Region

#Region "Included code"

#End Region

	End Class
End Namespace
