' Builds every relation the Lien entity takes part in and hands each out as a fresh
' IEntityRelation from its own property. The first four put Lien on the primary key side, linking
' its Lienid to a foreign key field on call logs, files, notes and short sale forms. The last two
' put Lien on the foreign key side, pointing at a lender and a property lead. GetAllRelations
' gathers all six in a fixed order, and the type hierarchy lookups return Nothing.
Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Lien.<br/><br/>
	''' </summary>
	Public Class LienRelations
		''' <summary>
		''' Reads each property once, so the list holds six new relation objects in declaration
		''' order. A new list is made on every call, so changes to it do not reach other callers.
		''' </summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.CalllogEntityUsingLien_)
			toReturn.Add(Me.FileEntityUsingLien)
			toReturn.Add(Me.NoteEntityUsingLien)
			toReturn.Add(Me.ShortsaleformEntityUsingShortsale)
			toReturn.Add(Me.LenderEntityUsingLender)
			toReturn.Add(Me.PropertyleadEntityUsingPropertylead)
			Return toReturn
		End Function

		Public Overridable ReadOnly Property CalllogEntityUsingLien_() As IEntityRelation
			Get
				' OneToOne with True makes Lien the primary key side, mapped on the field named
				' Calllog. A lien whose Lienid is 3 joins the call log whose Lien_ value is 3.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Calllog", True)

				relation.AddEntityFieldPair(LienFields.Lienid, CalllogFields.Lien_)
				' True travels with the primary key side here because Lien is the start entity,
				' and the related entity gets False.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)
				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property FileEntityUsingLien() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "File", True)

				' The file's Lien field holds the Lienid it belongs to, so this join runs from a
				' lien to at most one file.
				relation.AddEntityFieldPair(LienFields.Lienid, FileFields.Lien)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property NoteEntityUsingLien() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Note", True)

				relation.AddEntityFieldPair(LienFields.Lienid, NoteFields.Lien)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property ShortsaleformEntityUsingShortsale() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Shortsaleform", True)

				' The short sale form's foreign key field is named Shortsale, yet in this pairing
				' it holds a Lienid value.
				relation.AddEntityFieldPair(LienFields.Lienid, ShortsaleformFields.Shortsale)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsaleformEntity", False)
				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property LenderEntityUsingLender() As IEntityRelation
			Get
				' ManyToOne with False makes Lien the foreign key side, so many liens can share
				' one lender. In every pair in these files the primary key field comes first, so a
				' lien with Lender 7 joins the lender whose Lenderid is 7.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Lender_", False)

				relation.AddEntityFieldPair(LenderFields.Lenderid, LienFields.Lender)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", False)
				' Here the True flag sits on the foreign key side, since Lien is the entity this
				' class describes.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", True)
				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property PropertyleadEntityUsingPropertylead() As IEntityRelation
			Get
				' Same shape as the lender relation. The mapped name keeps its trailing underscore
				' as written.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead_", False)

				relation.AddEntityFieldPair(PropertyleadFields.Propertyleadid, LienFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for any input, including Nothing or an unknown name.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>
		''' Returns Nothing, so Lien reports no super-type relation.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
End Namespace
