Imports System
Imports System.Collections.Generic


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Property. </summary>
	Public Class PropertyRelations
		Implements IRelationFactory

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates and returns all EntityRelation objects which have an PK-FK relationship between the entities: Note, Propertybuyer, Propertypicture, Repair and Area. </summary>
		Public Overridable Function [GetAllRelations]() As List(Of IEntityRelation) Implements IRelationFactory.GetAllRelations
			' Every call builds a new list of new relation objects, so a caller may add to or
			' filter the result without changing later calls. The three subtype relations are left
			' out of this list and are reached only through GetSubTypeRelation.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.NoteEntityUsingPropertyid)
			toReturn.Add(Me.PropertybuyerEntityUsingPropertyLead)
			toReturn.Add(Me.PropertypictureEntityUsingPropertyid)
			toReturn.Add(Me.RepairEntityUsingPropertylead)
			toReturn.Add(Me.AreaEntityUsingArea)
			Return toReturn
		End Function

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Note and Property</summary>
		Public Overridable ReadOnly Property NoteEntityUsingPropertyid() As IEntityRelation
			Get
				' The True flag puts Property on the PK side: one property row to many notes,
				' joined on Propertyid.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Note", True)
				toReturn.AddEntityFieldPair(PropertyFields.Propertyid, NoteFields.Propertyid)
				' In every relation of this class the True flag on the inheritance lookup goes
				' with PropertyEntity, whichever side of the join it stands on.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Propertybuyer and Property</summary>
		Public Overridable ReadOnly Property PropertybuyerEntityUsingPropertyLead() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertybuyer", True)
				' The key names differ on the two sides. A property with Propertyid 7 owns the
				' Propertybuyer rows whose PropertyLead is 7.
				toReturn.AddEntityFieldPair(PropertyFields.Propertyid, PropertybuyerFields.PropertyLead)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertybuyerEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Propertypicture and Property</summary>
		Public Overridable ReadOnly Property PropertypictureEntityUsingPropertyid() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertypicture", True)
				toReturn.AddEntityFieldPair(PropertyFields.Propertyid, PropertypictureFields.Propertyid)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertypictureEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Repair and Property</summary>
		Public Overridable ReadOnly Property RepairEntityUsingPropertylead() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repair", True)
				' Repair rows point at the property through their Propertylead field, not through
				' a field named Propertyid.
				toReturn.AddEntityFieldPair(PropertyFields.Propertyid, RepairFields.Propertylead)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", False)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has an PK-FK relationship set up between the entities: Property and Area</summary>
		Public Overridable ReadOnly Property AreaEntityUsingArea() As IEntityRelation
			Get
				' Here Property is the FK side, so the flag is False and the relation runs from
				' many properties to one area.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Area_", False)
				' The PK field always comes first in the pair, so Area.Areaid joins Property.Area.
				toReturn.AddEntityFieldPair(AreaFields.Areaid, PropertyFields.Area)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", False)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", True)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has a relationship to a subtype of Property. The parent is Buyercriteria. </summary>
		Friend ReadOnly Property RelationToSubTypeBuyercriteriaEntity() As IEntityRelation
			Get
				' Subtype relations carry no field name and no inheritance info. They only state
				' how a subtype row meets its Property row.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				' The subtype shares the key value: the Buyercriteria row with Buyercriteriaid 7
				' extends the Property row with Propertyid 7.
				toReturn.AddEntityFieldPair(PropertyFields.Propertyid, BuyercriteriaFields.Buyercriteriaid)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has a relationship to a subtype of Property. The parent is Comparableproperty. </summary>
		Friend ReadOnly Property RelationToSubTypeComparablepropertyEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(PropertyFields.Propertyid, ComparablepropertyFields.Comparablepropertyid)
				Return toReturn
			End Get
		End Property

		''' <summary>Creates and returns an EntityRelation object which has a relationship to a subtype of Property. The parent is Propertylead. </summary>
		Friend ReadOnly Property RelationToSubTypePropertyleadEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(PropertyFields.Propertyid, PropertyleadFields.Propertyleadid)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Entityname and the specified entity. The IEntityRelation object contains how the relation from Entityname to a subtype of Property must be established using the PredicateExpression path.</summary>
		''' <param name="subTypeEntityName">Entityname the relation has to be made with. Using Entityname, a subtype of Property has to be specified. </param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation Implements IRelationFactory.GetSubTypeRelation
			' Only these three exact entity names are matched. Any other name, including an empty
			' one, falls through to Nothing.
			Select Case subTypeEntityName
				Case "BuyercriteriaEntity"
					Return Me.RelationToSubTypeBuyercriteriaEntity
				Case "ComparablepropertyEntity"
					Return Me.RelationToSubTypeComparablepropertyEntity
				Case "PropertyleadEntity"
					Return Me.RelationToSubTypePropertyleadEntity
			End Select
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, with is a relation from Entityname to the SuperTypes they inherit from.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation Implements IRelationFactory.GetSuperTypeRelation
			' No supertype relation is given for Property, so callers get Nothing.
			Return Nothing
		End Function

	End Class
End Namespace
