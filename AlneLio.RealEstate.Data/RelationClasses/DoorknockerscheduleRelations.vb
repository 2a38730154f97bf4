Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Doorknockerschedule. </summary>
	Public Class DoorknockerscheduleRelations

		''' <summary>
		''' Builds a new list on each call, in this order: doorknocker, then property lead. Both
		''' relations are many-to-one, so a schedule row points at one doorknocker and one property
		''' lead.
		''' </summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)

			Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)
			toReturn.Add(Me.DoorknockerEntityUsingDoorknocker)
			toReturn.Add(Me.PropertyleadEntityUsingProperty)
			Return toReturn

		End Function


	#Region "Class Property Declarations"


		''' <summary>Returns a new IEntityRelation object, between DoorknockerscheduleEntity and DoorknockerEntity over the m:1 relation they have, using the relation between the fields:
		''' Doorknockerschedule.Doorknocker - Doorknocker_.Doorknockerid (m:1)
		''' </summary>
		''' <returns></returns>
		Public Overridable ReadOnly Property DoorknockerEntityUsingDoorknocker() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Doorknocker_", False)
				' Same field pair as
				' DoorknockerRelations.DoorknockerscheduleEntityUsingDoorknocker, seen from the
				' schedule side, so keep the two in step. The key is Doorknockerid, which equals
				' the doorknocker's Contactid.
				relation.AddEntityFieldPair(DoorknockerFields.Doorknockerid, DoorknockerscheduleFields.Doorknocker)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerscheduleEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between DoorknockerscheduleEntity and PropertyleadEntity over the m:1 relation they have, using the relation between the fields:
		''' Doorknockerschedule.Property - Propertylead.Propertyleadid (m:1)
		''' </summary>
		''' <returns></returns>
		Public Overridable ReadOnly Property PropertyleadEntityUsingProperty() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Propertylead", False)
				' Doorknockerschedule.Property holds a Propertyleadid. The primary key field goes
				' first even though the schedule is the side the relation starts from.
				relation.AddEntityFieldPair(PropertyleadFields.Propertyleadid, DoorknockerscheduleFields.Property)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerscheduleEntity", True)
				Return relation
			End Get
		End Property


		' __LLBLGENPRO_USER_CODE_REGION_START CustomDoorknockerscheduleRelations
		' __LLBLGENPRO_USER_CODE_REGION_END
	#End Region
	#Region "Inherited Relations"

		''' <summary>Returns a new IEntityRelation object, for relationship(s) with related sub-types</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity to get the relation to - if empty all relations are returned</param>
		''' <returns>Empty set if not supported</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, which contains the relation to the the super-type of this sub-type in the entity inheritance scheme.</summary>
		''' <returns>Null if not supported</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

	#End Region
	#Region "ResultsetFields"

	#End Region

	End Class
End Namespace
